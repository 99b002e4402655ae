/*
 * Builds the text of a full street address from the form's address fields, and starts a
 * scan-and-register dialog for each kind of case document. It asks a web service to register and
 * render printed documents, which it shows in PDF viewer windows, and loads a stored PDF when a
 * grid row is clicked. It also resets the form for a new record. Every scan handler needs an
 * 11-character NIE, then fills the dialog's `fichareg` record before showing it. Every print
 * handler needs a non-empty situation before it calls `Impresion`, which looks up the document
 * template in the `FTURNODOCU` table and sends the record to `Docastream`.
 */
using Aspose.Words;
using DevExpress.XtraEditors;
using DevExpress.XtraPdfViewer;
using System;
using System.Data;
using System.IO;
using System.Security.Cryptography.X509Certificates;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using MelviNex.WsDelegacionesCs;

namespace MelviNex
{
    public partial class FormNies : XtraForm
    {
        /// <summary>
        /// Joins the address parts in a fixed order: street type and street, number, block, stair,
        /// door, floor, letter, other details, then portal. Only the street name is upper-cased and
        /// trimmed. The other parts are added exactly as typed, each with its own label. For
        /// example, type "C/", street " mayor ", number "5" and floor "2" give "C/ MAYOR Nº 5 PISO
        /// 2º".
        /// </summary>
        string domiciliocompleto()
        {
            // Starts as null. If the first step fails, the later appends still work, because C#
            // treats a null string as empty when concatenating.
            string valor=null;
            // Each part has its own try, so an error in one field does not drop the parts already
            // built or the ones still to come.
            try
            {
                //Domicilio completo:
                valor = TextTipoVia.Text + " " + TextVia.Text.ToUpper().Trim();
            }
            catch (Exception)
            {

                
            }
            try
            {
               // Empty parts are skipped, so the result never holds a bare label such as " Nº "
               // with nothing after it.
               if (!string.IsNullOrEmpty(TextNumvia.Text)) { valor = valor + " Nº " + TextNumvia.Text; }
            }
            catch (Exception)
            {

                
            }
            try
            {
                if (!string.IsNullOrEmpty(TextBlq.Text)) { valor=valor + " Bloq " + TextBlq.Text; }
            }
            catch (Exception)
            {

                
            }
            try
            {
                if (!string.IsNullOrEmpty(TextEscalera.Text)) { valor = valor + " ESC " + TextEscalera.Text; }
            }
            catch (Exception)
            {

                
            }
            try
            {
                if (!string.IsNullOrEmpty(TextPuerta.Text)) { valor = valor + " Pta " + TextPuerta.Text; }
            }
            catch (Exception)
            {

                
            }
            try
            {
                // The floor is the only part that also gets a suffix after its value, the ordinal
                // sign "º".
                if (!string.IsNullOrEmpty(TextPiso.Text)) { valor = valor + " PISO " + TextPiso.Text + "º"; }
            }
            catch (Exception)
            {

                
            }
            try
            {
                if (!string.IsNullOrEmpty(TextLetra.Text)) { valor = valor + " LETRA " + TextLetra.Text; }
            }
            catch (Exception)
            {

                
            }
            try
            {
                // The free-text part takes no label, just a separating space.
                if (!string.IsNullOrEmpty(TextOtros.Text)) { valor = valor + " " + TextOtros.Text; }
            }
            catch (Exception)
            {

                
            }
            try
            {
                if (!string.IsNullOrEmpty(TextPortal.Text)) { valor = valor + " PORTAL " + TextPortal.Text; }
            }
            catch (Exception)
            {

                
            }


            // Returns null only if the street step threw. Otherwise it returns at least the street
            // type, a space and the street.
            return valor;
        }

        /// <summary>
        /// Opens the scan dialog for a general document ("OTROS"). It prefills the entry record
        /// that the dialog registers once the user scans.
        /// </summary>
        private void simpleButton2_Click(object sender, EventArgs e)
        {
            // A new dialog each click, so no record data carries over from an earlier scan.
            Escanear escan = new Escanear();
            // Any failure while filling the record is swallowed, and then the dialog is not shown
            // and no message appears. One example is a delegation label that is not numeric.
            try
            {
                //Escritura general registro
                if (TextNIE.Text.Length == 11)
                {
                    // Copies the user and delegation labels, so the dialog works under the same
                    // identity as this form.
                    escan.lbldniper.Text= lbldniper.Text;
                    escan.lbldeleg.Text = lbldeleg.Text;
                    escan.fichareg.Anio = DateTime.Now.Year;
                    // Builds the name as "Surname1 Surname2,Name". There is no space after the
                    // comma.
                    escan.fichareg.ApeNom = TextApellido1.Text + " " + TextApellido2.Text + "," + TextNombre.Text;
                    escan.fichareg.DepEnt = 17;
                    escan.fichareg.Destino = "T. Oficio";
                    escan.fichareg.DNI = TextDni.Text;
                    escan.fichareg.Fecha = DateTime.Now.Date;
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    try
                    {
                        // A positive lawyer number replaces the "T. Oficio" destination with "3"
                        // and records the number. An empty, non-numeric, zero or negative value
                        // leaves the destination as "T. Oficio".
                        if (int.Parse(TextLetrado.Text) > 0) { escan.fichareg.Ncoleg = int.Parse(TextLetrado.Text); escan.fichareg.Destino = "3"; }
                    }
                    catch (Exception)
                    {
                    }           
                    escan.fichareg.NEXPNIE = TextNIE.Text;
                    //Nº Colegiado si es turno de oficio
                    escan.fichareg.OficinaEnt = int.Parse(lbldeleg.Text);
                    escan.fichareg.Origen = 2;
                    escan.fichareg.ProgEntrada = "REG Deleg.N";
                    escan.fichareg.Resumen = "OTROS. - " + TextNIE.Text;
                    escan.fichareg.Seguridad = 3;
                    // The "C", "P" and "E" case types each set a document code. For "P", the
                    // summary also loses the period before the dash.
                    if (textTipoCP.Text == "C") { escan.fichareg.TipoDocumento = 10; }
                    if (textTipoCP.Text == "P") { escan.fichareg.TipoDocumento = 11;
                        escan.fichareg.Resumen = "OTROS - " + TextNIE.Text;
                    }
                    if (textTipoCP.Text == "E") { escan.fichareg.TipoDocumento = 13; }
                    escan.fichareg.TipoDocumento = 15;
                    escan.fichareg.TipoFichero = 1;
                    escan.fichareg.TipoOrigen = 1;
                    escan.fichareg.TipoRemitente = 2;
                    escan.fichareg.USER_REG = lbldniper.Text;
                    escan.fichareg.EstadoElv = "TD008";
                    // Modal. The handler returns only after the user closes the scan dialog.
                    escan.ShowDialog();
                }
                else
                {
                    // Shown only when the NIE field does not have exactly 11 characters.
                    MessageBox.Show(" Se debe pedir NIE Primero", "ERROR", MessageBoxButtons.OK);
                }
            }
            catch (Exception)
            {

                
            }
        }

        /// <summary>
        /// Same flow as the general-document scan, but it registers the defended person's identity
        /// document. The summary is "DNI DEFENDIDO".
        /// </summary>
        private void BtnDni_Click(object sender, EventArgs e)
        {
            Escanear escan = new Escanear();
            try
            {
                //Escritura general registro
                if (TextNIE.Text.Length == 11)
                {
                    escan.lbldniper.Text = lbldniper.Text;
                    escan.lbldeleg.Text = lbldeleg.Text;
                    escan.fichareg.Anio = DateTime.Now.Year;
                    escan.fichareg.ApeNom = TextApellido1.Text + " " + TextApellido2.Text + "," + TextNombre.Text;
                    escan.fichareg.DepEnt = 17;
                    escan.fichareg.Destino = "T. Oficio";
                    escan.fichareg.DNI = TextDni.Text;
                    escan.fichareg.Fecha = DateTime.Now.Date;
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    try
                    {
                        // Positive lawyer number: destination "3" and the number is stored. A
                        // value that fails to parse is ignored.
                        if (int.Parse(TextLetrado.Text) > 0) { escan.fichareg.Ncoleg = int.Parse(TextLetrado.Text); escan.fichareg.Destino = "3"; }
                    }
                    catch (Exception)
                    {
                    }
                   
                    escan.fichareg.NEXPNIE = TextNIE.Text;
                    //Nº Colegiado si es turno de oficio
                    escan.fichareg.OficinaEnt = int.Parse(lbldeleg.Text);
                    escan.fichareg.Origen = 2;
                    escan.fichareg.ProgEntrada = "REG Deleg.N";
                    escan.fichareg.Resumen = "DNI DEFENDIDO. - " + TextNIE.Text;
                    escan.fichareg.Seguridad = 3;
                    if (textTipoCP.Text == "C") { escan.fichareg.TipoDocumento = 10; }
                    // For civil/penal type "P", the summary is written without the period after
                    // the label.
                    if (textTipoCP.Text == "P") { escan.fichareg.TipoDocumento = 11;
                        escan.fichareg.Resumen = "DNI DEFENDIDO - " + TextNIE.Text;
                    }
                    if (textTipoCP.Text == "E") { escan.fichareg.TipoDocumento = 13; }
                    escan.fichareg.TipoDocumento = 16;
                    escan.fichareg.TipoFichero = 1;
                    escan.fichareg.TipoOrigen = 1;
                    escan.fichareg.TipoRemitente = 2;
                    escan.fichareg.USER_REG = lbldniper.Text;
                    escan.fichareg.EstadoElv = "TD008";
                    // The dialog is modal and works on the record filled above.
                    escan.ShowDialog();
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
        /// Same flow again, registering a second identity document with the summary "DNI 2".
        /// </summary>
        private void BtniDni2_Click(object sender, EventArgs e)
        {
            Escanear escan = new Escanear();
            try
            {
                //Escritura general registro
                if (TextNIE.Text.Length == 11)
                {
                    escan.lbldniper.Text = lbldniper.Text;
                    escan.lbldeleg.Text = lbldeleg.Text;
                    escan.fichareg.Anio = DateTime.Now.Year;
                    escan.fichareg.ApeNom = TextApellido1.Text + " " + TextApellido2.Text + "," + TextNombre.Text;
                    escan.fichareg.DepEnt = 17;
                    escan.fichareg.Destino = "T. Oficio";
                    escan.fichareg.DNI = TextDni.Text;
                    escan.fichareg.Fecha = DateTime.Now.Date;
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    try
                    {
                        // The lawyer number is used only when it parses and is greater than zero.
                        // Otherwise the record keeps the "T. Oficio" destination.
                        if (int.Parse(TextLetrado.Text) > 0) { escan.fichareg.Ncoleg = int.Parse(TextLetrado.Text); escan.fichareg.Destino = "3"; }
                    }
                    catch (Exception)
                    {
                    }

                    escan.fichareg.NEXPNIE = TextNIE.Text;
                    //Nº Colegiado si es turno de oficio
                    escan.fichareg.OficinaEnt = int.Parse(lbldeleg.Text);
                    escan.fichareg.Origen = 2;
                    escan.fichareg.ProgEntrada = "REG Deleg.N";
                    escan.fichareg.Resumen = "DNI 2. - " + TextNIE.Text;
                    escan.fichareg.Seguridad = 3;
                    if (textTipoCP.Text == "C") { escan.fichareg.TipoDocumento = 10; }
                    // For type "P", the summary becomes "DNI 2 - " followed by the NIE.
                    if (textTipoCP.Text == "P") { escan.fichareg.TipoDocumento = 11;
                        escan.fichareg.Resumen = "DNI 2 - " + TextNIE.Text;
                    }
                    if (textTipoCP.Text == "E") { escan.fichareg.TipoDocumento = 13; }
                    escan.fichareg.TipoDocumento = 16;
                    escan.fichareg.TipoFichero = 1;
                    escan.fichareg.TipoOrigen = 1;
                    escan.fichareg.TipoRemitente = 2;
                    escan.fichareg.USER_REG = lbldniper.Text;
                    escan.fichareg.EstadoElv = "TD008";
                    escan.ShowDialog();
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
        /// Scan flow for an application document. The summary depends on the case type: "P" gives a
        /// NIE request summary instead of the application one.
        /// </summary>
        private void Btnsolicitud_Click(object sender, EventArgs e)
        {
            Escanear escan = new Escanear();
            try
            {
                //Escritura general registro
                if (TextNIE.Text.Length == 11)
                {
                    escan.lbldniper.Text = lbldniper.Text;
                    escan.lbldeleg.Text = lbldeleg.Text;
                    escan.fichareg.Anio = DateTime.Now.Year;
                    escan.fichareg.ApeNom = TextApellido1.Text + " " + TextApellido2.Text + "," + TextNombre.Text;
                    escan.fichareg.DepEnt = 17;
                    escan.fichareg.Destino = "T. Oficio";
                    escan.fichareg.DNI = TextDni.Text;
                    escan.fichareg.Fecha = DateTime.Now.Date;
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    try
                    {
                        // An unparseable lawyer number is ignored here, so the record stays
                        // assigned to "T. Oficio".
                        if (int.Parse(TextLetrado.Text) > 0) { escan.fichareg.Ncoleg = int.Parse(TextLetrado.Text); escan.fichareg.Destino = "3"; }
                    }
                    catch (Exception)
                    {
                    }

                    escan.fichareg.NEXPNIE = TextNIE.Text;
                    //Nº Colegiado si es turno de oficio
                    escan.fichareg.OficinaEnt = int.Parse(lbldeleg.Text);
                    escan.fichareg.Origen = 2;
                    escan.fichareg.ProgEntrada = "REG Deleg.N";
                    escan.fichareg.Resumen = "Solicitufd J.G. - " + TextNIE.Text;
                    escan.fichareg.Seguridad = 3;
                    // In this handler, the document code comes only from the case type. For "C"
                    // the code is 10, for "P" 11, for "E" 13, and for any other type the record
                    // keeps the value `fichareg` was created with.
                    if (textTipoCP.Text == "C") { escan.fichareg.TipoDocumento = 10; }
                    if (textTipoCP.Text == "P") { escan.fichareg.TipoDocumento = 11;
                        escan.fichareg.Resumen = "Peticion NIE - " + TextNIE.Text;
                    }
                    if (textTipoCP.Text == "E") { escan.fichareg.TipoDocumento = 13; }
                    escan.fichareg.TipoFichero = 1;
                    escan.fichareg.TipoOrigen = 1;
                    escan.fichareg.TipoRemitente = 2;
                    escan.fichareg.USER_REG = lbldniper.Text;
                    escan.fichareg.EstadoElv = "TD008";
                    // Modal, and the record is fully prepared by this point.
                    escan.ShowDialog();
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
        /// Scan flow for a court sentence, with the summary "SENTENCIA".
        /// </summary>
        private void BtnSenetecia_Click(object sender, EventArgs e)
        {
            Escanear escan = new Escanear();
            try
            {
                //Escritura general registro
                if (TextNIE.Text.Length == 11)
                {
                    escan.lbldniper.Text = lbldniper.Text;
                    escan.lbldeleg.Text = lbldeleg.Text;
                    escan.fichareg.Anio = DateTime.Now.Year;
                    escan.fichareg.ApeNom = TextApellido1.Text + " " + TextApellido2.Text + "," + TextNombre.Text;
                    escan.fichareg.DepEnt = 17;
                    escan.fichareg.Destino = "T. Oficio";
                    escan.fichareg.DNI = TextDni.Text;
                    escan.fichareg.Fecha = DateTime.Now.Date;
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    escan.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                    try
                    {
                        // Positive lawyer numbers move the destination to "3". Any parse failure
                        // is silently skipped.
                        if (int.Parse(TextLetrado.Text) > 0) { escan.fichareg.Ncoleg = int.Parse(TextLetrado.Text); escan.fichareg.Destino = "3"; }
                    }
                    catch (Exception)
                    {
                    }

                    escan.fichareg.NEXPNIE = TextNIE.Text;
                    //Nº Colegiado si es turno de oficio
                    escan.fichareg.OficinaEnt = int.Parse(lbldeleg.Text);
                    escan.fichareg.Origen = 2;
                    escan.fichareg.ProgEntrada = "REG Deleg.N";
                    escan.fichareg.Resumen = "SENTENCIA. - " + TextNIE.Text;
                    escan.fichareg.Seguridad = 3;
                    if (textTipoCP.Text == "C") { escan.fichareg.TipoDocumento = 10; }
                    // For type "P", the summary drops the period: "SENTENCIA - " plus the NIE.
                    if (textTipoCP.Text == "P") { escan.fichareg.TipoDocumento = 11;
                        escan.fichareg.Resumen = "SENTENCIA - " + TextNIE.Text;
                    }
                    if (textTipoCP.Text == "E") { escan.fichareg.TipoDocumento = 13; }
                    escan.fichareg.TipoDocumento = 17;
                    escan.fichareg.TipoFichero = 1;
                    escan.fichareg.TipoOrigen = 1;
                    escan.fichareg.TipoRemitente = 2;
                    escan.fichareg.USER_REG = lbldniper.Text;
                    escan.fichareg.EstadoElv = "TD008";
                    escan.ShowDialog();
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
        /// Writes the string into a new memory stream, using the StreamWriter default UTF-8
        /// encoding, and rewinds it to position 0 so a reader starts at the first byte. The writer
        /// is not disposed, because disposing it would also close the returned stream. The caller
        /// owns the stream.
        /// </summary>
        public static MemoryStream GenerateStreamFromString(string s)
        {
            MemoryStream stream = new MemoryStream();
            StreamWriter writer = new StreamWriter(stream);
            writer.Write(s);
            writer.Flush();
            stream.Position = 0;
            return stream;
        }


        #region Visores y Cambio Letrado

        /// <summary>
        /// Prints the lawyer's copy. An empty situation blocks printing with an error message.
        /// </summary>
        private void BtnImpColeg_Click(object sender, EventArgs e)
        {
            // The non-short-circuit `|` evaluates both tests. A null Text just fails the second
            // comparison, so there is no exception.
            if (TextSituacion.Text == null | TextSituacion.Text == "")
            {
                MessageBox.Show(" Sin SITUACION, no se puede Imprimir", "ERROR", MessageBoxButtons.OK);
                return;
            }
            else
            { 
            Impresion("LETRADO");
            }
        }
        /// <summary>
        /// Builds an outgoing-document record from the given values. It then asks the delegation
        /// service to register it and returns the service's bytes as a stream rewound to the start.
        /// </summary>
        private System.IO.MemoryStream imprimirDoc(string resumen, string ficherodoc, string letrado, string nie, string deleg, string dniper, string palabra, string tipodoc)
            {
                //servico delegaciones
                Delegaciones ws = new Delegaciones();
                ConnAbog conabog = new ConnAbog();
                RegistroSalidaFicha fichadoc = new RegistroSalidaFicha();
                string fichaSalida;
                   #region temporales

                   // Creates an empty file at the temporary path returned by `temporal2` and
                   // closes it at once, before Aspose opens that path as a Word document.
                   fichaSalida = conabog.temporal2();
                FileStream image = new FileStream(fichaSalida, FileMode.Create);
                image.Close();

                Document Iddocumento = new Document(fichaSalida);
                fichadoc.ANIO = DateTime.Now.Year;
                //
                //Remitente
                //
                fichadoc.ApeNom = letrado;

                fichadoc.DepSalida = 0;
                fichadoc.Destino = "0";
                fichadoc.DNI = "";
                fichadoc.EstadoElv = 2004;
                fichadoc.EXPNIE = nie;
                fichadoc.FechaCaptura = DateTime.Now.ToString();

                fichadoc.FICHERO = "";
                // The lawyer argument fills both the name and the collegiate number. It must be an
                // integer text, or this line throws to the caller.
                fichadoc.Ncoleg = int.Parse(letrado);

                //Nombre delegacion destino
                fichadoc.NombreOrgano = "CYROBEX";

                fichadoc.OficinaSal = 0;
                fichadoc.PROGRAMASALIDA = "PROG DELEG v2";
                fichadoc.RESUMEN = resumen;

                fichadoc.Seguridad = 2;
                fichadoc.TipoDocumento = 1;
                // `tipodoc` must also be integer text, or parsing throws.
                fichadoc.TipoFichero = int.Parse(tipodoc);
                fichadoc.TipoOrigen = 6;
                fichadoc.TipoRemitente = 6;
                fichadoc.USER_REG = deleg;
                fichadoc.USUARIO = dniper;
                        #endregion

                    // The service receives the record, the NIE, the document file name and the
                    // `palabra` value. The returned byte array is copied into a new stream.
                    byte[] resultadoarchivo = ws.registrardoc(fichadoc, nie,ficherodoc,palabra);

                    MemoryStream msresultado = new MemoryStream();
                    msresultado.Write(resultadoarchivo, 0, resultadoarchivo.Length);
                    // Rewinds the stream so the caller reads from the start.
                    msresultado.Position = 0;

                    return msresultado;
            }

        /// <summary>
        /// Prints the defended person's copy. A situation is needed first.
        /// </summary>
        private void BtnImprimir_Click(object sender, EventArgs e)
        {
            if (TextSituacion.Text == null | TextSituacion.Text == "")
            {
                MessageBox.Show(" Sin SITUACION, no se puede Imprimir", "ERROR", MessageBoxButtons.OK);
                return;
            }
            else
            {
                Impresion("DEFENDIDO");
            }
        }

        /// <summary>
        /// Prints the court's copy. A situation is needed first.
        /// </summary>
        private void BtnImpJuzgado_Click(object sender, EventArgs e)
        {
            if (TextSituacion.Text == null | TextSituacion.Text == "")
            {
                MessageBox.Show(" Sin SITUACION, no se puede Imprimir", "ERROR", MessageBoxButtons.OK);
                return;
            }
            else
            {
                Impresion("JUZGADO");
            }
        }
        /// <summary>
        /// Opens a new, non-modal viewer window on the stream. The stream must stay open while the
        /// viewer uses it, so callers do not dispose it.
        /// </summary>
        private void AbriPdfasp(Stream pdf)
        {
            VisorPDF2 visor = new VisorPDF2();
            visor.visor1.LoadDocument(pdf);
            visor.Show();
        }
        /// <summary>
        /// Thin wrapper that forwards to the viewer method above.
        /// </summary>
        private void AbrirPdf(Stream pdf)
        {
            AbriPdfasp(pdf);
        }
        private void BtnImprmirOtra_Click(object sender, EventArgs e)
        {
        }

        #endregion

        /// <summary>
        /// Shows in the embedded viewer the PDF stored for the clicked entry row, fetched by the
        /// row's `CLAVEUNICA` key.
        /// </summary>
        private void gridControlEnt_Click(object sender, EventArgs e)
        {
            try
            {
                // Reads the key of the focused row. If the cell value is missing, `ToString`
                // throws, and the catch below ends the handler quietly.
                string idficha = gridViewEnt.GetFocusedRowCellValue("CLAVEUNICA").ToString();
                
                Delegaciones wsdele = new Delegaciones();
                    // The service returns the file as Base64 text. An empty string means nothing
                    // is loaded and the viewer keeps what it showed before.
                    string b64filedoc = wsdele.EnviarArichivoPdf(idficha, "E");
                    if (b64filedoc.Length > 0)
                    {
                        // Invalid Base64 throws a FormatException, which the catch below swallows.
                        byte[] pdf = Convert.FromBase64String(b64filedoc);
                        Stream streform = new MemoryStream(pdf);
                        visor2.pdfViewer1.LoadDocument(streform);

                    }
                
               
            }
            catch (Exception)
            {

                
            }
        }
        /// <summary>
        /// Registers and renders a printed document for the current case, then opens it in a
        /// viewer. `tipo` picks the copy: LETRADO, DEFENDIDO, COMISION or JUZGADO. The method
        /// always returns "OK", even when nothing was printed.
        /// </summary>
        private string Impresion(string tipo)
        {
            ConnAbog conabog = new ConnAbog();
            string queryABOGADOS;
            // Looks up the template row for the current situation and civil/penal type. Doubling
            // single quotes keeps each typed value inside its SQL string literal.
            queryABOGADOS = "SELECT  [CLAVEUNICA],[CIVILPENAL],[SITUACION],[DOCUMENTO],[DOCUMENTOLETRADO],[DOCUMENTOBENEFICIARIO] FROM [BradeTor].[dbo].[FTURNODOCU] where SITUACION='" + TextSituacion.Text.Replace("'", "''") + "' and [CIVILPENAL]='" + textTipoCP.Text.Replace("'", "''") + "'";
            DataSet ficha = conabog.CreateDataSetremoto(queryABOGADOS);

            // Maps the copy to a numeric code: LETRADO gives 10, DEFENDIDO 11, JUZGADO 12,
            // COMISION 13. Any other value leaves an empty string.
            string documento="";
            if ( tipo == "LETRADO" ) {
                documento = "10";
            }
            if (tipo == "DEFENDIDO")
            {
                documento = "11";
            }
            if (tipo == "COMISION")
            {
                documento = "13";
            }
            if (tipo == "JUZGADO")
            {
                documento = "12";
            }

            // Keeps the numeric code before `documento` may be replaced by a template name from
            // the table. For example, LETRADO with a matching row sends that row's
            // DOCUMENTOLETRADO as the document, but still sets TipoDocumento and TipoFichero to
            // 10.
            string tipodoc = documento;
            // Situation "F" skips the lookup, the service call and the viewer entirely.
            if (TextSituacion.Text!="F")
            {
                // Only LETRADO and DEFENDIDO take their template from the row. JUZGADO and
                // COMISION send their numeric code as the document. With no matching row, all of
                // them send the numeric code.
                if (ficha.Tables[0].Rows.Count>0)
                {
                    if (tipo=="DEFENDIDO"){documento = ficha.Tables[0].Rows[0]["DOCUMENTOBENEFICIARIO"].ToString();}
                    if (tipo=="LETRADO"){documento = ficha.Tables[0].Rows[0]["DOCUMENTOLETRADO"].ToString();}                
                }
                Delegaciones ws = new Delegaciones();
                byte[] ress; 
                //servico delegaciones
                Delegaciones ws2 = new Delegaciones();
                // Attaches the certificate returned by `certificado` for the signed-in user's DNI
                // to this client instance.
                ws2.ClientCertificates.Add(conabog.certificado(lbldniper.Text));
                //Impresion Bradetor
                RegistroSalidaFicha fichadoc = new RegistroSalidaFicha();
                fichadoc.ANIO = DateTime.Now.Year;
                fichadoc.ApeNom = LblDefendido.Text;
                fichadoc.DepSalida = 0;
                fichadoc.Destino = "0";
                fichadoc.DNI = "";
                fichadoc.EstadoElv = 2004;
                fichadoc.EXPNIE = TextNIE.Text;
                fichadoc.FechaCaptura = DateTime.Now.ToString();

                fichadoc.FICHERO = "";
                try
                {
                    // A non-numeric lawyer field is ignored, so Ncoleg keeps the record's default.
                    fichadoc.Ncoleg = int.Parse(TextLetrado.Text);
                }
                catch (Exception)
                {

                }
                //Nombre delegacion destino
                fichadoc.NombreOrgano = "CYROBEX";
                fichadoc.OficinaSal = 0;
                fichadoc.PROGRAMASALIDA = "PROG DELEG v2";
                fichadoc.RESUMEN = tipo;
                fichadoc.Seguridad = 2;
                // Throws FormatException when `tipo` matched none of the four names, because
                // `tipodoc` is empty. Nothing in this method catches it.
                fichadoc.TipoDocumento = int.Parse(tipodoc);
                fichadoc.TipoFichero = int.Parse(tipodoc);
                fichadoc.TipoOrigen = 6;
                fichadoc.TipoRemitente = 6;
                fichadoc.USER_REG = lbldeleg.Text;
                fichadoc.USUARIO = lbldniper.Text;
                // Sends the document choice, the NIE and the outgoing record. An empty result
                // array means there is nothing to show.
                ress = ws.Docastream(documento, TextNIE.Text, fichadoc);
                if (ress.Length!=0)
                {
                    MemoryStream msresultado = new MemoryStream();
                    msresultado.Write(ress,0,ress.Length);
                    msresultado.Position = 0;
                    // The stream is handed to the viewer window and is not disposed here.
                    AbriPdfasp(msresultado);
                }

            }
            return "OK";
        }

        /// <summary>
        /// Starts a new record after asking whether to keep the data. Both answers hide the record
        /// and print buttons, show and enable the new-NIE button, and call Sololectura(false). They
        /// also disable the buttons for representative, partner and relatives.
        /// </summary>
        private void simpleButton1_Click(object sender, EventArgs e)
        {
            DialogResult resultado = MessageBox.Show("Mantener Datos?","Nuevo Registro",MessageBoxButtons.YesNo);
            BtnRepresentante.Enabled =false;
            BtnPareja.Enabled = false;
            BtnFamiliares.Enabled = false;
            // Yes clears only the case-specific fields (claim, number, NIE, court references,
            // search box) and keeps the person and address fields. The old number is saved in
            // `NumeroOld` before `TextNumero` is cleared.
            if (DialogResult.Yes == resultado)
            {
                //Limpiamos los campos para el nuevo registro
                TextPretension.Text = "";
                NumeroOld.Text = TextNumero.Text;
                TextNumero.Text = "";
                TextNIE.Text = "";
                TextNautos.Text = "";
                TexNIG.Text = "";
                TextBusNIE.Text = "";
                textFEcha.Text = DateTime.Now.ToShortDateString();
                BtnAceptar.Visible = false;
                BtnCancelar.Visible = false;
                BtnModificar.Visible = false;
                BtnBorrar.Visible = false;
                BtnImpColeg.Visible = false;
                BtnImprimir.Visible = false;
                BtnImpform.Visible = false;
                BtnImprmirOtra.Visible = false;
                BtnImpJuzgado.Visible = false;
                BtnNienuevo.Enabled = true;
                BtnNienuevo.Visible = true;
                // Habilitamos los botones para que realice las operaciones que sea
                textFEcha.Text = DateTime.Now.ToShortDateString();
                Sololectura(false);
            }
            else
            {
                BtnAceptar.Visible = false;
                BtnCancelar.Visible = false;
                BtnModificar.Visible = false;
                BtnBorrar.Visible = false;
                BtnImpColeg.Visible = false;
                BtnImprimir.Visible = false;
                BtnImpform.Visible = false;
                BtnImprmirOtra.Visible = false;
                BtnImpJuzgado.Visible = false;
                BtnNienuevo.Enabled = true;
                BtnNienuevo.Visible = true;
                // No sets `NumeroOld` to "0" and calls `poneracero` instead of clearing fields one
                // by one.
                NumeroOld.Text = "0";
                textFEcha.Text = DateTime.Now.ToShortDateString();
                Sololectura(false);
                poneracero();
            }
            // Sets the date to today again on both paths, and refreshes the control so the new
            // date shows at once.
            textFEcha.Text = DateTime.Now.ToShortDateString();
            textFEcha.Refresh();
        }
    }                                                                                                                                                                           
}
