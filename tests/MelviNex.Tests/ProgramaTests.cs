/*
 * Drives the program's Windows Forms end to end. Each test opens a menu entry through FormMenuP,
 * or the log-in through FormMenuInicio, then sets controls found by name, clicks buttons with
 * PerformClick or raises protected handlers by reflection, and checks the visible fields and the
 * rows that ConnAbog reads from the databases. A modal dialog or message box would block a test,
 * so ConDialogos runs the action while a WinForms timer answers and closes each new modal window.
 * The static constructor must run before any form or SOAP client exists, and Dispose closes every
 * open form so the next test starts with none. The tests share one database, so many of them read
 * a count or a maximum first and assert on the difference.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Security.Cryptography.X509Certificates;
using System.Threading;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using Xunit;

namespace MelviNex.Tests
{
    // Runs the program's forms as FormMenuInicio and FormMenuP open them, on ColegioServer's base data.
    public class ProgramaTests : IDisposable
    {
        // In the test runner's domain the first SOAP client swaps the configuration for
        // System.Web's, so the settings are read before. The program reads and writes dates as a
        // Spanish system does.
        static ProgramaTests()
        {
            // Both the default for new threads and the current thread get the culture, so dates
            // typed as text read day first: the alta test's "01/02/1980" must come back as the
            // first of February.
            CultureInfo.DefaultThreadCurrentCulture = Thread.CurrentThread.CurrentCulture = new CultureInfo("es-ES");
            // RunClassConstructor runs each type initialiser now, while the runner's configuration
            // is still the one they read. A type initialiser runs at most once, so later use of
            // these types does not run it again.
            foreach (Type t in new[] { typeof(ConnAbog), typeof(WsDelegacionesCs.Delegaciones), typeof(FASIGNAClase), typeof(TableAdapterBase) })
                RuntimeHelpers.RunClassConstructor(t.TypeHandle);
        }

        /// <summary>
        /// xUnit builds a new instance for each test and disposes it afterwards, so this runs once
        /// per test.
        /// </summary>
        public void Dispose()
        {
            // ToList takes a copy first, because disposing a form removes it from
            // Application.OpenForms and would change the collection while it is being enumerated.
            foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                f.Dispose();
        }

        /// <summary>
        /// Searches f and all its descendants for a control by Name. Single throws when the name is
        /// missing or appears twice, so a renamed control fails right here with a clear error
        /// instead of later on a null. The cast throws when the control is of another type, for
        /// example a TextBox where a TextEdit was expected.
        /// </summary>
        static T Control<T>(Control f, string nombre) where T : Control
        {
            return (T)f.Controls.Find(nombre, true).Single();
        }

        /// <summary>
        /// Counts the rows of whatever a grid or a lookup is bound to, whichever of three types
        /// that source is. A source of any other type throws InvalidCastException at the last cast,
        /// and a null source passes both type checks and then fails with NullReferenceException on
        /// Rows.
        /// </summary>
        static int Filas(object origen)
        {
            if (origen is BindingSource b) return b.Count;
            // Only the first table of a DataSet is counted; any other tables it holds are ignored.
            if (origen is DataSet d) return d.Tables[0].Rows.Count;
            return ((DataTable)origen).Rows.Count;
        }

        // Opens a menu entry of the delegation whose base data has cases, requests and rosters.
        static Form Abre(string opcion, string delegacion = "9")
        {
            // The first argument is the user's document. Two tests pass delegation "1" so that
            // requests 4 and 2 are the ones they act on.
            FormMenuP menu = new FormMenuP("12345678Z", delegacion);
            // Show adds the menu to Application.OpenForms, so the form that the button opens comes
            // after it in that list.
            menu.Show();
            // Buttons are matched by caption, and Single throws when no button, or more than one,
            // carries that caption.
            menu.Controls.OfType<SimpleButton>().Single(b => b.Text == opcion).PerformClick();
            // Returns the newest form in OpenForms. This assumes the click opened exactly one
            // non-modal form; if the click opened nothing, the last form is the menu itself.
            return Application.OpenForms[Application.OpenForms.Count - 1];
        }

        // Runs accion; each modal window it opens (dialog or message box) is handed to alAbrir,
        // then closed, out of the timer's tick so that a window alAbrir opens is seen too.
        // Returns the windows in the order they opened.
        static List<Form> ConDialogos(Action accion, Action<Form> alAbrir = null)
        {
            // Forms that were already open are remembered, so only windows that the action creates
            // get answered. A modal form that was open before the call is left alone.
            List<Form> antes = Application.OpenForms.Cast<Form>().ToList();
            List<Form> abiertos = new List<Form>();
            // A WinForms timer ticks through the UI thread's message loop, so it still fires while
            // ShowDialog or MessageBox runs its own modal loop inside accion. Each dialog waits up
            // to about 300 ms before it is handled.
            System.Windows.Forms.Timer reloj = new System.Windows.Forms.Timer { Interval = 300 };
            reloj.Tick += (s, e) =>
            {
                // The collection is copied before the loop, so forms that open or close during the
                // tick do not disturb the enumeration.
                foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                    if (f.Modal && !antes.Contains(f) && !abiertos.Contains(f))
                    {
                        // The form is recorded as soon as it is found, because its close is only
                        // queued; a tick that comes before the close therefore skips it instead of
                        // handling it twice.
                        abiertos.Add(f);
                        // BeginInvoke puts alAbrir after the current tick, so a confirmation that
                        // alAbrir opens is picked up by a later tick instead of blocking this one.
                        // Close in finally ends the modal loop even when alAbrir throws or sets no
                        // DialogResult. A DialogResult that alAbrir sets, such as Yes or OK, is
                        // what the program's ShowDialog call returns.
                        f.BeginInvoke((Action)(() => { try { alAbrir?.Invoke(f); } finally { f.Close(); } }));
                    }
            };
            reloj.Start();
            // Stop in finally keeps the timer from firing into the next test when accion throws.
            try { accion(); }
            finally { reloj.Stop(); }
            // Callers count this list to learn how many modal windows appeared: for example one
            // message box for a refused save, and none for a silent success.
            return abiertos;
        }

        // Fills what a new NIE needs: the required fields and the address and court.
        static void Rellena(Form f)
        {
            // The matter is set first, because choosing it also sets the jurisdiction. The alta
            // test reads "P" stored as JURISDICCION for matter "P-5", and AltaDeNieCargaSusListas
            // shows that "C" leaves comboJuris1 at "C".
            Control<LookUpEdit>(f, "comboMateria").EditValue = "P-5";
            Control<LookUpEdit>(f, "Combotipodoc").EditValue = "D";
            Control<LookUpEdit>(f, "combotEstcivil").EditValue = "S";
            Control<TextEdit>(f, "TextNombre").Text = "LUIS";
            Control<TextEdit>(f, "TextApellido1").Text = "MARTIN";
            Control<RadioGroup>(f, "RadioSExo").SelectedIndex = 0;
            Control<RadioGroup>(f, "RadioRegeco").SelectedIndex = 0;
            Control<TextEdit>(f, "texNunintFam").Text = "1";
            Control<TextEdit>(f, "TextPais").Text = "ESP";
            // TextPretension is a plain WinForms TextBox and not a DevExpress TextEdit, so the
            // type argument differs from the fields around it; the wrong type would make the cast
            // throw.
            Control<TextBox>(f, "TextPretension").Text = "DEFENSA PENAL";
            Control<TextEdit>(f, "TextTribunal").Text = "901";
            Control<TextEdit>(f, "TextTipoVia").Text = "CL";
            Control<TextEdit>(f, "TextVia").Text = "REAL";
            Control<TextEdit>(f, "TextNumvia").Text = "3";
            Control<TextEdit>(f, "TextCP").Text = "11201";
            // This lawyer code is what the alta test reads back as LETRADO1.
            // UnNieBuscadoPorElDefendidoNoConservaElLetradoDelAnterior clears it again after
            // calling this method.
            Control<TextEdit>(f, "TextLetrado").Text = "101";
            // Index 0 takes the first entry of the combo, so the form must already have filled its
            // items; on an empty ComboBox, setting the index throws ArgumentOutOfRangeException.
            Control<ComboBox>(f, "comboPArtePRoc").SelectedIndex = 0;
        }

        /// <summary>
        /// Reads a case row straight from FASIGNA by REGISTRO, the NIE text, passed as a parameter.
        /// Returns null when no case has that NIE, so a caller that indexes the result fails with
        /// NullReferenceException. If several rows match, only the first row returned is used.
        /// </summary>
        static DataRow Fasigna(string nie)
        {
            DataTable t = new ConnAbog().CreateDataSet("SELECT * FROM CABOGADOS3.dbo.FASIGNA WHERE REGISTRO = @nie", new System.Data.SqlClient.SqlParameter("@nie", nie)).Tables[0];
            return t.Rows.Count > 0 ? t.Rows[0] : null;
        }

        [Fact]
        public void AltaDeNieLoGuardaConSuNumeroYLaPeticion()
        {
            Form f = Abre("Alta de NIE");
            // A new alta form starts with no jurisdiction chosen.
            Assert.Null(Control<LookUpEdit>(f, "comboJuris1").EditValue);
            Rellena(f);
            Control<TextEdit>(f, "textFechaNacim").Text = "01/02/1980";
            Control<CheckEdit>(f, "CheckAUto").Checked = true;
            // The save raises exactly one modal window, a FormMessageBox, which ConDialogos closes
            // without an answer.
            List<Form> dialogos = ConDialogos(() => Control<SimpleButton>(f, "BtnNienuevo").PerformClick());
            string nie = Control<TextEdit>(f, "TextNIE").Text;
            Assert.IsType<FormMessageBox>(Assert.Single(dialogos));
            // The new NIE is built as NumeroNieDaElSiguienteExpediente shows: "03", then the
            // two-digit year, then the case number padded to seven digits, eleven characters in
            // all.
            Assert.Equal(11, nie.Length);
            Assert.StartsWith("03", nie);
            DataRow fila = Fasigna(nie);
            Assert.Equal("MARTIN", fila["DEFENDIDOAPE1"]);
            Assert.Equal("P", fila["JURISDICCION"]);
            Assert.Equal(101, Convert.ToInt32(fila["LETRADO1"]));
            // The stored CLAVEUNICA is shown both on lblclaveu and in the form's public claveunica
            // field, and the two must agree.
            Assert.Equal(fila["CLAVEUNICA"].ToString(), Control<LabelControl>(f, "lblclaveu").Text);
            Assert.Equal(Convert.ToInt32(fila["CLAVEUNICA"]), ((FormNies)f).claveunica);
            Assert.Equal(new DateTime(1980, 2, 1), Convert.ToDateTime(fila["FECHANACIMIENTO"]));
            // Saving the case also writes exactly one FPETICIONES row under the new NIE.
            Assert.Equal(1, new ConnAbog().CreateDataSet("SELECT * FROM CABOGADOS3.dbo.FPETICIONES WHERE IDEXP = @nie", new System.Data.SqlClient.SqlParameter("@nie", nie)).Tables[0].Rows.Count);
        }

        [Fact]
        public void AltaDeNieSinLosDatosObligatoriosAvisaYNoGuarda()
        {
            Form f = Abre("Alta de NIE");
            Rellena(f);
            Control<TextEdit>(f, "TextApellido1").Text = "";
            Control<CheckEdit>(f, "CheckAUto").Checked = true;
            // Exactly one warning appears, and TextNIE stays empty, which shows that no number was
            // assigned.
            Assert.Single(ConDialogos(() => Control<SimpleButton>(f, "BtnNienuevo").PerformClick()));
            Assert.Equal("", Control<TextEdit>(f, "TextNIE").Text);
        }

        [Fact]
        public void ConsultaDeNieGuardaLoModificado()
        {
            // The floor is set to 2 beforehand, so the check after the loop can prove that the
            // refused saves left it unchanged.
            new ConnAbog().ExecSql("UPDATE CABOGADOS3.dbo.FASIGNA SET PISO = 2 WHERE NUMERO = 1");
            Form f = Consulta("03260000001");
            // BtnModificar puts the form into edit mode. After a successful save BtnAceptar is
            // disabled again, as the last assertion checks.
            Control<SimpleButton>(f, "BtnModificar").PerformClick();
            Control<TextEdit>(f, "texNunintFam").Text = "2";
            Control<TextBox>(f, "TextPretension").Text = "DEFENSA PENAL";
            Control<ComboBox>(f, "comboPArtePRoc").SelectedIndex = 1;
            Control<TextBox>(f, "TextObserva").Text = "CAMBIO DE DOMICILIO";
            // A street number or floor that is not a number is refused, and nothing is written.
            foreach (string campo in new[] { "TextNumvia", "TextPiso" })
            {
                // Each field is put back after its refusal, so each pass, and the final save,
                // tests only one bad value at a time.
                string antes = Control<TextEdit>(f, campo).Text;
                Control<TextEdit>(f, campo).Text = "1B";
                Assert.Single(ConDialogos(() => Control<SimpleButton>(f, "BtnAceptar").PerformClick()));
                Control<TextEdit>(f, campo).Text = antes;
            }
            // Reading both columns after the loop proves that neither refused save wrote anything:
            // the street number is still 1 and the floor still 2.
            Assert.Equal(new[] { 1, 2 }, new[] { "NUMEROCALLE", "PISO" }.Select(c => Convert.ToInt32(Fasigna("03260000001")[c])));
            // The valid save shows one message and writes TextObserva into OBSERVA.
            Assert.Single(ConDialogos(() => Control<SimpleButton>(f, "BtnAceptar").PerformClick()));
            Assert.Equal("CAMBIO DE DOMICILIO", Fasigna("03260000001")["OBSERVA"]);
            Assert.False(Control<SimpleButton>(f, "BtnAceptar").Enabled);
        }

        /// <summary>
        /// Opens the NIE query form and loads a case by its NIE, the way the user types and
        /// searches, so the caller gets a form already filled with that case.
        /// </summary>
        static Form Consulta(string nie)
        {
            Form f = Abre("Consulta de NIE");
            Control<TextBox>(f, "TextBusNIE").Text = nie;
            Control<SimpleButton>(f, "BtnBuscarNIE").PerformClick();
            return f;
        }

        [Fact]
        public void ImprimirDaLaCartaDelDefendidoYLaRegistraDeSalida()
        {
            // Printing the defendant's letter needs a user certificate in the store, so the click
            // runs inside ConCertificado. The certificate is removed again before the assertions
            // run.
            ConCertificado(() => Control<SimpleButton>(Consulta("03260000002"), "BtnImprimir").PerformClick());
            VisorPDF2 visor = Assert.Single(Application.OpenForms.OfType<VisorPDF2>());
            Assert.Equal(1, visor.visor1.PageCount);
            // The print is logged as an outgoing entry in REGES with RESUMEN DEFENDIDO. Single
            // asserts that it is logged exactly once, and its FICHERO must start with "S".
            DataTable salida = new ConnAbog().CreateDataSet("SELECT RESUMEN, FICHERO FROM REGES.dbo.RegistroSalidaFicha WHERE EXPNIE = '03260000002' AND RESUMEN = 'DEFENDIDO'").Tables[0];
            Assert.StartsWith("S", Assert.Single(salida.Rows.Cast<DataRow>())["FICHERO"].ToString());
        }

        // Raises a mouse event (OnClick, OnDoubleClick) of a control as a click of the user does.
        static void Raton(Control c, string evento, EventArgs e = null)
        {
            // OnClick, OnDoubleClick and OnLeave are protected, so they are looked up by name with
            // NonPublic and Instance binding on the control's runtime type and then invoked. This
            // runs the handlers without a real mouse or a real focus change. A wrong method name
            // makes GetMethod return null, and Invoke then throws NullReferenceException. Handlers
            // that check where the click landed need a MouseEventArgs to be passed in.
            c.GetType().GetMethod(evento, System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(c, new object[] { e ?? EventArgs.Empty });
        }

        [Fact]
        public void UnNieNuevoDelMismoDefendidoConservaSusDatos()
        {
            Form f = Consulta("03260000002");
            // simpleButton1 asks a Yes/No question. Answering Yes starts a new case for the same
            // defendant, which clears TextNIE and keeps the person's data.
            ConDialogos(() => Control<SimpleButton>(f, "simpleButton1").PerformClick(), d => d.DialogResult = DialogResult.Yes);
            Assert.Equal("", Control<TextEdit>(f, "TextNIE").Text);
            Control<TextEdit>(f, "texNunintFam").Text = "3";
            // Without its pretension the new case is not saved, and its people wait until it is.
            ConDialogos(() => Control<SimpleButton>(f, "BtnNienuevo").PerformClick(), d => d.DialogResult = DialogResult.Yes);
            // The save was refused, so TextNIE is still empty and the representative button stays
            // disabled until the case exists.
            Assert.Equal("", Control<TextEdit>(f, "TextNIE").Text);
            Assert.False(Control<SimpleButton>(f, "BtnRepresentante").Enabled);
            Control<TextBox>(f, "TextPretension").Text = "MODIFICACION DE MEDIDAS";
            Control<ComboBox>(f, "comboPArtePRoc").SelectedIndex = 0;
            // With the pretension and the party now set, the same click saves. Yes answers any
            // confirmation shown on the way.
            ConDialogos(() => Control<SimpleButton>(f, "BtnNienuevo").PerformClick(), d => d.DialogResult = DialogResult.Yes);
            DataRow nuevo = Fasigna(Control<TextEdit>(f, "TextNIE").Text);
            // The new row carries the defendant's document from the case it was started from, not
            // one typed in.
            Assert.Equal("22222222J", nuevo["DEFENDIDONIF"]);
            Assert.Equal("MODIFICACION DE MEDIDAS", nuevo["PRETENSION"]);
            // The people of the case are copied once, each into its own table.
            ConDialogos(() => Control<SimpleButton>(f, "BtnFamiliares").PerformClick());
            ConDialogos(() => Control<SimpleButton>(f, "BtnRepresentante").PerformClick());
            ConnAbog c = new ConnAbog();
            // Exactly one family member is copied under the new case's NUMERO. The FASIGNAPAREJA
            // check that follows shows that the representative is not written to the partner
            // table.
            Assert.Equal("GOMEZ", c.CreateDataSet("SELECT APE1 FROM CABOGADOS3.dbo.FASIGNAFAMILIARES WHERE NUMERO = " + nuevo["NUMERO"]).Tables[0].Rows.Cast<DataRow>().Single()[0]);
            Assert.Empty(c.CreateDataSet("SELECT APE1 FROM CABOGADOS3.dbo.FASIGNAPAREJA WHERE NUMERO = " + nuevo["NUMERO"]).Tables[0].Rows);
        }

        [Fact]
        public void LasSalidasDelNieSeVenEnElVisor()
        {
            Form f = Consulta("03260000002");
            GridControl salidas = Control<GridControl>(f, "gridControlSal");
            DevExpress.XtraGrid.Views.Grid.GridView vista = (DevExpress.XtraGrid.Views.Grid.GridView)salidas.MainView;
            // The outgoing-files row whose FICHERO matches is focused before the click, because
            // the click opens the focused row's file. The PDF viewer inside the embedded visor2
            // control must then hold a one-page document.
            vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).Single(i => vista.GetRowCellValue(i, "FICHERO").ToString() == "designacion2_juzgado.pdf");
            Raton(salidas, "OnClick");
            Assert.Equal(1, Control<DevExpress.XtraPdfViewer.PdfViewer>(Control<Control>(f, "visor2"), "pdfViewer1").PageCount);
        }

        [Fact]
        public void ElCodigoPostalDaLaPoblacionYSusCodigosIne()
        {
            Form f = Abre("Alta de NIE");
            TextEdit cp = Control<TextEdit>(f, "TextCP");
            cp.Text = "11300";
            // The postal code is looked up when the field loses focus, so OnLeave is raised after
            // the text is set.
            Raton(cp, "OnLeave");
            Assert.Equal("LA LINEA DE LA CONCEPCION", Control<LabelControl>(f, "LblCP").Text);
            // The same lookup that fills the town label also fills the municipality code and the
            // province.
            Assert.Equal("11022", Control<TextEdit>(f, "Textmuniine").Text);
            Assert.Equal("CADIZ", Control<TextEdit>(f, "TextProvi").Text);
        }

        [Fact]
        public void ElTribunalSeEligeEnSuLista()
        {
            Form f = Abre("Alta de NIE");
            ConDialogos(() => Control<SimpleButton>(f, "BtnTRibunal").PerformClick(), d =>
            {
                DataGridView lista = d.Controls.OfType<DataGridView>().Single();
                // The court list is a DataGridView inside the dialog. The row whose first cell is
                // "902" becomes current, and a double click on the grid picks it, which fills both
                // TextTribunal and LblTribunal.
                lista.CurrentCell = lista.Rows.Cast<DataGridViewRow>().Single(r => r.Cells[0].Value.ToString() == "902").Cells[0];
                Raton(lista, "OnDoubleClick");
            });
            Assert.Equal("902", Control<TextEdit>(f, "TextTribunal").Text);
            Assert.Equal("JUZGADO DE PRIMERA INSTANCIA 1 ALGECIRAS", Control<LabelControl>(f, "LblTribunal").Text);
        }

        [Fact]
        public void ElLetradoSeBuscaPorSuNombre()
        {
            Form f = Abre("Alta de NIE");
            ConDialogos(() => Control<SimpleButton>(f, "BtnAbogado").PerformClick(), d =>
            {
                Control<TextEdit>(d, "textbusca").Text = "MARTIN";
                // simpleButton1 runs the name search. With a single match the pick is made without
                // any row click, as TextLetrado and LblLetrado then show.
                Control<SimpleButton>(d, "simpleButton1").PerformClick();
            });
            Assert.Equal("102", Control<TextEdit>(f, "TextLetrado").Text);
            Assert.Equal("MARTIN DIAZ, LUCIA", Control<LabelControl>(f, "LblLetrado").Text);
        }

        [Fact]
        public void ElRepresentanteSeAnadeAlNieConSuPeticionDeDatos()
        {
            Form f = Consulta("03260000002");
            List<Form> dialogos = ConDialogos(() => Control<SimpleButton>(f, "BtnRepresentante").PerformClick(), d =>
            {
                // Both lists start empty in a new representative dialog.
                Assert.Null(Control<GridLookUpEdit>(d, "gridLookUpEdittupodoc").EditValue);
                Assert.Null(Control<GridLookUpEdit>(d, "gridLookUpEditparent").EditValue);
                Control<TextEdit>(d, "texApe1").Text = "sin parentesco";
                // Without a document type and relationship nothing is saved.
                Control<SimpleButton>(d, "BtnAñadir").PerformClick();
                Control<GridLookUpEdit>(d, "gridLookUpEdittupodoc").EditValue = "D";
                Control<GridLookUpEdit>(d, "gridLookUpEditparent").EditValue = "T";
                Control<TextEdit>(d, "texDNI").Text = "12345678Z";
                Control<TextEdit>(d, "texApe1").Text = "lopez";
                Control<TextEdit>(d, "textNom").Text = "ana";
                Control<CheckEdit>(d, "checkAuto").Checked = true;
                // The second add, with type, relationship, document and names, is the one that
                // saves. The lower-case surname is stored upper-cased, as the APE1 check shows.
                Control<SimpleButton>(d, "BtnAñadir").PerformClick();
            });
            // The only modal window is the representative dialog itself, so neither add raised a
            // message box.
            Assert.IsType<FormRepresentante>(Assert.Single(dialogos));
            ConnAbog c = new ConnAbog();
            // The representative lands in FASIGNAREPRESENTANTELEGAL for case 2 and not in
            // FASIGNAPAREJA. The NIE's data request row must hold the document typed in the
            // dialog.
            Assert.Equal("LOPEZ", c.CreateDataSet("SELECT APE1 FROM CABOGADOS3.dbo.FASIGNAREPRESENTANTELEGAL WHERE NUMERO = 2").Tables[0].Rows.Cast<DataRow>().Single()[0]);
            Assert.Empty(c.CreateDataSet("SELECT APE1 FROM CABOGADOS3.dbo.FASIGNAPAREJA WHERE NUMERO = 2").Tables[0].Rows);
            Assert.Equal("12345678Z", c.CreateDataSet("SELECT DEFENDIDONIF FROM CABOGADOS3.dbo.FPETICIONES WHERE IDEXP = '03260000002'").Tables[0].Rows[0][0]);
        }

        /// <summary>
        /// Reads the outgoing message queue for one type, SMS or EMAIL. Tests count it before and
        /// after an action and expect exactly one more row.
        /// </summary>
        static DataTable Mensajes(string tipo)
        {
            return new ConnAbog().CreateDataSet("SELECT * FROM CABOGADOS.dbo.MENSAJESSALIDA WHERE TIPO = @tipo", new System.Data.SqlClient.SqlParameter("@tipo", tipo)).Tables[0];
        }

        [Fact]
        public void LaPeticionSeVeYAlAprobarlaHaceSuNieYAvisaAlLetrado()
        {
            Form f = Abre("Peticiones de NIE por internet");
            DevExpress.XtraGrid.Views.Grid.GridView vista = (DevExpress.XtraGrid.Views.Grid.GridView)Control<GridControl>(f, "gridControlWeb").MainView;
            int pendientes = vista.RowCount;
            // The attached PDF of the focused request is shown, with one page.
            Assert.Equal(1, Control<DevExpress.XtraPdfViewer.PdfViewer>(f, "pdfViewer1").PageCount);
            int sms = Mensajes("SMS").Rows.Count;
            // Request 1's assistance has no NIE yet: the approval makes the next case itself.
            int ultimo = Convert.ToInt32(new ConnAbog().CreateDataSet("SELECT MAX(NUMERO) FROM CABOGADOS3.dbo.FASIGNA").Tables[0].Rows[0][0]);
            // Cancelar on the matter approves nothing.
            Assert.IsType<FormCivilPenal>(Assert.Single(ConDialogos(() => Control<SimpleButton>(f, "BtnAprobar").PerformClick(), d => d.DialogResult = d is FormCivilPenal ? DialogResult.Cancel : DialogResult.Yes)));
            // The second approval picks the second matter option and answers the matter dialog
            // with OK and every other question with Yes, which opens three modal windows in all.
            List<Form> dialogos = ConDialogos(() => Control<SimpleButton>(f, "BtnAprobar").PerformClick(), d =>
            {
                // Index 1 is the option that the assertions below find stored as matter "P+5" on
                // the new case.
                if (d is FormCivilPenal civilPenal) civilPenal.RadioMareria.SelectedIndex = 1;
                d.DialogResult = d is FormCivilPenal ? DialogResult.OK : DialogResult.Yes;
            });
            Assert.Equal(3, dialogos.Count);
            // The approved request is marked "A", points to the new case through FASIGNANUMERO,
            // and its REGISTRO is that case's NIE.
            DataRow peticion = new ConnAbog().CreateDataSet("SELECT * FROM FPETICIONNIESINTERNET WHERE CLAVEUNICA = 1").Tables[0].Rows[0];
            Assert.Equal("A", peticion["APROBADODENEGADO"]);
            DataRow nie = Fasigna(peticion["REGISTRO"].ToString());
            // Worked example: if the highest NUMERO was 7 before the approval, both the new case
            // and the request's FASIGNANUMERO hold 8.
            Assert.Equal(ultimo + 1, Convert.ToInt32(nie["NUMERO"]));
            Assert.Equal(ultimo + 1, Convert.ToInt32(peticion["FASIGNANUMERO"]));
            Assert.Equal(1, Convert.ToInt32(nie["FASINTENDEFCLAVEUNICA"]));
            Assert.Equal("SANZ", nie["DEFENDIDOAPE1"]);
            Assert.Equal("P+5", nie["MATERIA"]);
            // One SMS is queued, and the approved request leaves the pending grid, which then has
            // one row fewer.
            Assert.Equal(sms + 1, Mensajes("SMS").Rows.Count);
            Assert.Equal(pendientes - 1, vista.RowCount);
        }

        [Fact]
        public void AprobarComoExtranjeriaLaPasaAlTribunalDeExtranjeriaYDaSuNieALaAsistencia()
        {
            Form f = Abre("Peticiones de NIE por internet");
            DevExpress.XtraGrid.Views.Grid.GridView vista = (DevExpress.XtraGrid.Views.Grid.GridView)Control<GridControl>(f, "gridControlWeb").MainView;
            // Request 5 is focused among the pending rows. Its assistance already has a NIE, so
            // the approval reuses that NIE instead of making a new number.
            vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).Single(i => vista.GetRowCellValue(i, "CLAVEUNICA").ToString() == "5");
            ConDialogos(() => Control<SimpleButton>(f, "BtnAprobar").PerformClick(), d =>
            {
                // Index 3 is the matter option whose approval the assertions below find stored
                // with TRIBUNAL "915" and SITUACION "12".
                if (d is FormCivilPenal civilPenal) civilPenal.RadioMareria.SelectedIndex = 3;
                d.DialogResult = d is FormCivilPenal ? DialogResult.OK : DialogResult.Yes;
            });
            ConnAbog c = new ConnAbog();
            string registro = c.CreateDataSet("SELECT REGISTRO FROM FPETICIONNIESINTERNET WHERE CLAVEUNICA = 5").Tables[0].Rows[0][0].ToString();
            Assert.Equal("03260000003", registro);  // the NIE its assistance was given
            DataRow nie = Fasigna(registro);
            Assert.Equal("915", nie["TRIBUNAL"]);
            Assert.Equal("12", nie["SITUACION"]);
            // The PROCAC assistance row gets the NIE, and VUNICA's ASIGNANIE holds the assistance
            // day under it.
            Assert.Equal(registro, c.CreateDataSet("SELECT strNIE FROM PROCAC.dbo.tblGuardiasAsistencias WHERE idGuardiasAsistencias = 5").Tables[0].Rows[0][0]);
            Assert.Equal(new DateTime(2026, 12, 2), Convert.ToDateTime(c.CreateDataSet("SELECT Fecha_Asistencia FROM VUNICA.dbo.ASIGNANIE WHERE NIE = '" + registro + "'").Tables[0].Rows[0][0]).Date);
        }

        [Fact]
        public void IntroEnUnDatoDeLaPeticionLoGuarda()
        {
            Form f = Abre("Peticiones de NIE por internet", "1");
            DevExpress.XtraGrid.Views.Grid.GridView vista = (DevExpress.XtraGrid.Views.Grid.GridView)Control<GridControl>(f, "gridControlWeb").MainView;
            // Request 4 is focused, so the detail editors show its data and the later Enter key
            // presses save to that request.
            vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).Single(i => vista.GetRowCellValue(i, "CLAVEUNICA").ToString() == "4");
            Control<TextEdit>(f, "TxtApe2").Text = "SANZ";
            Control<TextEdit>(f, "TxtNcalle").Text = "9";
            Control<TextEdit>(f, "TxtCP").Text = "11201";
            // OnKeyDown is protected on Control, so it is fetched from typeof(Control) and invoked
            // with Enter on the named editor. Reflection calls a virtual method through the
            // object's override, so the editor's own key handling runs.
            Action<string> intro = campo => typeof(Control).GetMethod("OnKeyDown", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(Control<Control>(f, campo), new object[] { new KeyEventArgs(Keys.Enter) });
            // The street number is saved before a street type is chosen too.
            Control<GridLookUpEdit>(f, "gridLookUpEditTvia").EditValue = null;
            // With no street type chosen, Enter on the street number must still save that number.
            intro("TxtNcalle");
            Control<GridLookUpEdit>(f, "gridLookUpEditTvia").EditValue = "AV";
            // Each field gets its own Enter. The saved row then joins the surnames and name into
            // DEFENDIDO, and the street type, street and number into DEFENDIDOD.
            foreach (string campo in new[] { "TxtApe2", "TxtNcalle", "gridLookUpEditTvia", "TxtCP" })
                intro(campo);
            // A click on the authorisation box saves its new state.
            CheckEdit autorizacion = Control<CheckEdit>(f, "checkEditAuto");
            // The expected value is worked out before the click: a box that is checked before the
            // click is unchecked after it, so "N" is expected; an unchecked box gives "S".
            string autorizada = autorizacion.Checked ? "N" : "S";
            Raton(autorizacion, "OnClick");
            DataRow peticion = new ConnAbog().CreateDataSet("SELECT * FROM FPETICIONNIESINTERNET WHERE CLAVEUNICA = 4").Tables[0].Rows[0];
            Assert.Equal(autorizada, peticion["AUTORIZACION"]);
            Assert.Equal("DIAZ SANZ, ROSA", peticion["DEFENDIDO"]);
            Assert.Equal("9", peticion["NUMEROCALLE"].ToString());
            Assert.Equal("AV", peticion["TIPOVIA"]);
            // The postal code typed earlier resolves to the town that is stored in DEFENDIDOP.
            Assert.Equal("ALGECIRAS", peticion["DEFENDIDOP"]);
            Assert.StartsWith("AV BAJANº 9", peticion["DEFENDIDOD"].ToString());
        }

        [Fact]
        public void ElHistoricoListaLasPeticionesDeLasFechas()
        {
            Form f = Abre("Peticiones de NIE por internet");
            Control<DateEdit>(f, "dateEditInit").EditValue = new DateTime(2026, 12, 2);
            Control<DateEdit>(f, "dateEditFin").EditValue = new DateTime(2026, 12, 31);
            Control<SimpleButton>(f, "BtnHisto").PerformClick();
            // After a history search the grid is bound to a DataTable, whose rows are read
            // directly.
            DataTable lista = (DataTable)Control<GridControl>(f, "gridControlWeb").DataSource;
            Assert.Equal(new[] { "DIAZ", "MORA", "RUIZ", "VEGA" }, lista.Rows.Cast<DataRow>().Select(r => r["DEFENDIDOAPE1"].ToString()).OrderBy(a => a));
            // A period across two months takes the days of both.
            Control<DateEdit>(f, "dateEditInit").EditValue = new DateTime(2026, 11, 30);
            Control<DateEdit>(f, "dateEditFin").EditValue = new DateTime(2026, 12, 3);
            Control<SimpleButton>(f, "BtnHisto").PerformClick();
            // Filas is used here because the type of the source after the second search is not
            // asserted.
            Assert.Equal(2, Filas(Control<GridControl>(f, "gridControlWeb").DataSource));
        }

        [Fact]
        public void DenegarUnaPeticionGuardaElMotivoYAvisaAlLetrado()
        {
            Form f = Abre("Peticiones de NIE por internet", "1");
            int correos = Mensajes("EMAIL").Rows.Count;
            List<Form> dialogos = ConDialogos(() => Control<SimpleButton>(f, "BtnDenegar").PerformClick(), d =>
            {
                // The denial dialog is recognised as the window with a single TextBox for the
                // reason. It gets the reason and OK, and every other window is answered Yes.
                TextBox motivo = d.Controls.OfType<TextBox>().SingleOrDefault();
                if (motivo != null) motivo.Text = "NO CONSTA LA ASISTENCIA";
                d.DialogResult = motivo != null ? DialogResult.OK : DialogResult.Yes;
            });
            // Three modal windows are answered in all.
            Assert.Equal(3, dialogos.Count);
            DataRow peticion = new ConnAbog().CreateDataSet("SELECT * FROM FPETICIONNIESINTERNET WHERE CLAVEUNICA = 2").Tables[0].Rows[0];
            Assert.Equal("D", peticion["APROBADODENEGADO"]);
            Assert.Equal("NO CONSTA LA ASISTENCIA", peticion["CAUSADENEGACION"]);
            // One e-mail is queued for the lawyer.
            Assert.Equal(correos + 1, Mensajes("EMAIL").Rows.Count);
        }

        // Looks for a district's duties of a month as the user does: district, year, month, Buscar.
        static Form Guardias(string opcion, string partido, int mes)
        {
            Form f = Abre(opcion);
            Control<GridLookUpEdit>(f, "gridLookUpEditPartido").EditValue = partido;
            // The year combo holds int items, so SelectedItem must be the int and not a string.
            // The month index is zero-based, so month 12 selects index 11.
            Control<ComboBoxEdit>(f, "comboBoxEditAno").SelectedItem = 2026;
            Control<ComboBoxEdit>(f, "comboBoxEditMes").SelectedIndex = mes - 1;
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            return f;
        }

        // The user clicks in the year after choosing it: the caret stands after it and nothing is highlighted.
        static void SinResaltarElAno(Form f)
        {
            ComboBoxEdit ano = Control<ComboBoxEdit>(f, "comboBoxEditAno");
            // Focus returns false when the combo cannot take the focus, and Assert.True turns that
            // into a failure. Selecting zero characters at the end of the text leaves the caret
            // after the year with nothing highlighted.
            Assert.True(ano.Focus());
            ano.Select(ano.Text.Length, 0);
        }

        [Fact]
        public void ListasDeGuardiasAnadeUnaGuardiaEImprimeElMes()
        {
            Form f = Guardias("Listas de guardias", "9", 12);
            SinResaltarElAno(f);
            // The duty list is a DataGridView hosted inside the GridControl, so it is found among
            // the GridControl's child controls.
            DataGridView lista = Control<GridControl>(f, "gridControl1").Controls.OfType<DataGridView>().Single();
            int antes = lista.Rows.Count;
            ConDialogos(() => Control<SimpleButton>(f, "simpleButton1").PerformClick(), d =>
            {
                Control<DateEdit>(d, "dateEditFecha").EditValue = new DateTime(2026, 12, 20);
                Control<TextEdit>(d, "textLetrado").Text = "101";
                // The add dialog takes a date, a lawyer code and BtnAceptar; afterwards the list
                // must have one more row.
                Control<SimpleButton>(d, "BtnAceptar").PerformClick();
            });
            Assert.Equal(antes + 1, lista.Rows.Count);
            Control<SimpleButton>(f, "BtnImprimir").PerformClick();
            // Supr takes out only the focused duty (the first, then the last): duty 2, focused after it, shows its assistance.
            foreach (int fila in new[] { 0, 1 })
            {
                lista.CurrentCell = lista.Rows[fila].Cells[0];
                // 0x100 is WM_KEYDOWN with Delete as its wParam. PreProcessControlMessage gives
                // the grid the pre-processing it would get in the message loop, and WndProc,
                // invoked by reflection, then delivers the key.
                Message tecla = Message.Create(lista.Handle, 0x100, (IntPtr)Keys.Delete, IntPtr.Zero);
                lista.PreProcessControlMessage(ref tecla);
                typeof(Control).GetMethod("WndProc", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(lista, new object[] { tecla });
                // Worked example: the add made antes+1 rows, so deleting the first row leaves
                // antes, and deleting again leaves antes−1.
                Assert.Equal(antes - fila, lista.Rows.Count);
                // After each delete, the assistance grid shows the assistances of the duty that
                // now has the focus: a single row with that surname.
                Assert.Equal(new object[] { "MORA" }, ((DataTable)Control<GridControl>(f, "gridControlAsis").DataSource).Rows.Cast<DataRow>().Select(r => r["strApellido1"]));
            }
        }

        [Fact]
        public void UnLetradoDeOtraListaNoTieneGuardia()
        {
            Form f = Guardias("Listas de guardias", "9", 12);
            int antes = Filas(Control<GridControl>(f, "gridControl1").DataSource);
            List<Form> dialogos = ConDialogos(() => Control<SimpleButton>(f, "simpleButton1").PerformClick(), d =>
            {
                // Only FormAltaGuardia is filled in. The other window, the refusal for lawyer 103,
                // is closed as it is, which gives two windows and no new row.
                if (!(d is FormAltaGuardia)) return;
                Control<TextEdit>(d, "textLetrado").Text = "103";
                Control<SimpleButton>(d, "BtnAceptar").PerformClick();
            });
            Assert.Equal(2, dialogos.Count);
            Assert.Equal(antes, Filas(Control<GridControl>(f, "gridControl1").DataSource));
        }

        [Fact]
        public void LaGuardiaRecibeUnaAsistencia()
        {
            Form f = Guardias("Listas de guardias", "9", 12);
            ConDialogos(() => Control<SimpleButton>(f, "simpleButton2").PerformClick(), d =>
            {
                Control<TextEdit>(d, "TxtApe1").Text = "Peña";
                Control<TextEdit>(d, "Txtnombre").Text = "Rosa";
                Control<ComboBoxEdit>(d, "comboBoxEditEspec").SelectedIndex = 0;
                Control<RadioGroup>(d, "RadioSExo").SelectedIndex = 1;
                Control<RadioGroup>(d, "radioGroupLugar").SelectedIndex = 0;
                Control<LookUpEdit>(d, "Combotipodoc").EditValue = "D";
                // The assistance is saved with simpleButton1. The surname typed in mixed case
                // comes back upper-cased, and specialty index 0 is stored as "G".
                Control<SimpleButton>(d, "simpleButton1").PerformClick();
            });
            DataTable asistencias = (DataTable)Control<GridControl>(f, "gridControlAsis").DataSource;
            Assert.Contains(asistencias.Rows.Cast<DataRow>(), r => r["strApellido1"].ToString() == "PEÑA" && r["strEspecialidad"].ToString() == "G");
        }

        [Fact]
        public void UnMesSinGuardiasNoMuestraNiRecibeAsistencias()
        {
            Form f = Guardias("Listas de guardias", "14PG", 12);
            Control<GridLookUpEdit>(f, "gridLookUpEditPartido").EditValue = "9";
            // Index 9 is the tenth month, which has no duties for district 9. The assistance grid
            // is then left unbound, and simpleButton2 opens nothing.
            Control<ComboBoxEdit>(f, "comboBoxEditMes").SelectedIndex = 9;
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            Assert.Null(Control<GridControl>(f, "gridControlAsis").DataSource);
            Assert.Empty(ConDialogos(() => Control<SimpleButton>(f, "simpleButton2").PerformClick()));
            // A duty added to it takes nothing of the district searched before.
            ConDialogos(() => Control<SimpleButton>(f, "simpleButton1").PerformClick(), d =>
            {
                Control<DateEdit>(d, "dateEditFecha").EditValue = new DateTime(2026, 10, 20);
                Control<TextEdit>(d, "textLetrado").Text = "101";
                Control<SimpleButton>(d, "BtnAceptar").PerformClick();
            });
            // Single asserts that exactly one duty row exists for that month, and its idPartidos
            // must be NULL instead of the id of the district that was searched first.
            Assert.Equal(DBNull.Value, new ConnAbog().CreateDataSet("SELECT idPartidos FROM PROCAC.dbo.tblGuardias WHERE strAnoMes = '202610'").Tables[0].Rows.Cast<DataRow>().Single()[0]);
        }

        [Fact]
        public void UnaAsistenciaSinLugarNoSeGuarda()
        {
            Form f = Guardias("Listas de guardias", "9", 12);
            int antes = -1;
            bool aviso = false;
            ConDialogos(() => Control<SimpleButton>(f, "simpleButton2").PerformClick(), d =>
            {
                // The handler runs inside the modal loop, so the assistance count and the
                // visibility of lblerror are captured into outer variables while the dialog is
                // still open.
                antes = Filas(Control<GridControl>(f, "gridControlAsis").DataSource);
                Control<TextEdit>(d, "TxtApe1").Text = "PEÑA";
                Control<TextEdit>(d, "Txtnombre").Text = "ROSA";
                Control<SimpleButton>(d, "simpleButton1").PerformClick();
                aviso = Control<LabelControl>(d, "lblerror").Visible;
            });
            Assert.True(aviso);
            Assert.Equal(antes, Filas(Control<GridControl>(f, "gridControlAsis").DataSource));
        }

        [Fact]
        public void LaLineaListaCadaGuardiaPorLugar()
        {
            Form f = Guardias("Listas de guardias", "9", 12);
            Control<GridLookUpEdit>(f, "gridLookUpEditPartido").EditValue = "14PG";
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            DataTable lista = (DataTable)Control<GridControl>(f, "gridControl1").DataSource;
            // District 14PG lists two duties, whose places are sorted so they can be compared with
            // "J" and "P".
            Assert.Equal(new[] { "J", "P" }, lista.Rows.Cast<DataRow>().Select(r => r["Lugar"].ToString()).OrderBy(l => l));
        }

        [Fact]
        public void TodasLasGuardiasBuscaElMesEImprime()
        {
            Form f = Guardias("Listas de guardias (todas)", "9", 12);
            SinResaltarElAno(f);
            // The search runs again after the caret has been placed; the print afterwards is only
            // required not to throw.
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            Assert.Contains(((DataTable)Control<GridControl>(f, "gridControl1").DataSource).Rows.Cast<DataRow>(), r => r["NOMBRE"].ToString() == "MARTIN DIAZ, LUCIA");
            Control<SimpleButton>(f, "BtnImprimir").PerformClick();
        }

        [Fact]
        public void LetradosPorPartidoMuestraLaListaYSuVistaPrevia()
        {
            Form f = Abre("Letrados por partido");
            Control<GridLookUpEdit>(f, "gridLookUpEditPartido").EditValue = "9";
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            Assert.Equal(2, Filas(Control<GridControl>(f, "gridControl1").DataSource));
            Control<SimpleButton>(f, "BtnImprimir").PerformClick();
            // The preview window is found by its caption, and the lines of its TextBox must hold
            // each lawyer's name.
            string[] lineas = Application.OpenForms.Cast<Form>().Single(v => v.Text == "Vista previa").Controls.OfType<TextBox>().Single().Lines;
            Assert.Contains(lineas, l => l.Contains("GOMEZ SANCHEZ, ANTONIO"));
            Assert.Contains(lineas, l => l.Contains("MARTIN DIAZ, LUCIA"));
        }

        [Fact]
        public void ElTrimestreSenalaAlLetradoDeGuardiaDosDiasSeguidos()
        {
            Form f = Abre("Listas por trimestre");
            // Here the year is typed as text, while Guardias sets it as an int item.
            Control<ComboBoxEdit>(f, "comboBoxEditAno").Text = "2026";
            Control<ComboBoxEdit>(f, "comboBoxEditMes").SelectedIndex = 3;
            Control<ComboBoxEdit>(f, "comboPartido").SelectedIndex = 1;
            // A duty whose type follows the district's number and holds "PG" (14PGD) is checked too.
            new ConnAbog().ExecSql("INSERT INTO PROCAC.dbo.tblGuardias (idGuardiasCabecera, idPartidos, strPartidoCyrobex, strAnoMes, dtmFecha, idLetrado, intSecuencia, intLetradoSustituido, intContadorAsistencias) VALUES (1, 14, '14PGD', '202612', '2026-12-04', 103, 1, 0, 0)");
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            DataRow[] repetidas = ((DataTable)Control<GridControl>(f, "gridRepe").DataSource).Rows.Cast<DataRow>().ToArray();
            // Each repeated duty row names the duplicate's district type in Partido_DUP and the
            // base district in Partido, with the day written as dd/MM/yyyy.
            Assert.Equal(new[] { "14PGD", "14PV" }, repetidas.Select(r => r["Partido_DUP"].ToString()));
            Assert.All(repetidas, r => Assert.Equal("14PG", r["Partido"]));
            Assert.All(repetidas, r => Assert.Equal("05/12/2026", r["FECHA"]));
            Control<ComboBoxEdit>(f, "comboBoxEditMes").SelectedIndex = 0;
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            // The quarter chosen by month index 0 has no duties, so its list is empty.
            Assert.Equal(0, Filas(Control<GridControl>(f, "gridControlLista").DataSource));
        }

        [Fact]
        public void ColegiadosBuscaAlLetradoPorSuNombre()
        {
            Form f = Abre("Colegiados");
            // The field starts at −1, so a value of 0 proves that the header click reset clave,
            // and not merely that the handler never ran.
            int claveTrasLaCabecera = -1;
            ConDialogos(() => Control<SimpleButton>(f, "BtnNombre").PerformClick(), d =>
            {
                GridControl lista = Control<GridControl>(d, "gridControl1");
                DevExpress.XtraGrid.Views.Grid.GridView vista = (DevExpress.XtraGrid.Views.Grid.GridView)lista.MainView;
                vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).Single(i => vista.GetRowCellValue(i, "CODIGO").ToString() == "103");
                // A click on a column header picks nobody; one on the row picks its member.
                Raton(lista, "OnClick", new MouseEventArgs(MouseButtons.Left, 1, lista.Grid.Left + 40, lista.Grid.Top + lista.Grid.ColumnHeadersHeight / 2, 0));
                // clave is read on the main form after the header click and before the row click.
                claveTrasLaCabecera = ((FormColegiadosBusca)f).clave;
                // The row rectangle is in grid coordinates, so the grid's own position is added to
                // it. The click lands 40 pixels in and halfway down the focused row.
                System.Drawing.Rectangle fila = lista.Grid.GetRowDisplayRectangle(vista.FocusedRowHandle, false);
                Raton(lista, "OnClick", new MouseEventArgs(MouseButtons.Left, 1, lista.Grid.Left + fila.X + 40, lista.Grid.Top + fila.Y + fila.Height / 2, 0));
            });
            Assert.Equal(0, claveTrasLaCabecera);
            Assert.Equal("RUIZ MORENO, PEDRO", Control<TextEdit>(f, "textEditNomComp").Text);
        }

        [Fact]
        public void UnNieSeBuscaPorElDocumentoDelDefendido()
        {
            Form f = Abre("Consulta de NIE");
            ConDialogos(() => Control<SimpleButton>(f, "BtnNIE").PerformClick(), d =>
            {
                // A double click on an empty result picks nothing.
                Control<TextEdit>(d, "textbusca").Text = "00000000T";
                Control<SimpleButton>(d, "simpleButton1").PerformClick();
                // A double click on an empty result must pick nothing and leave the main form
                // unchanged.
                Raton(Control<GridControl>(d, "gridControl1"), "OnDoubleClick");
                Control<TextEdit>(d, "textbusca").Text = "11111111H";
                // The second search has one match, which loads case 1 into the main form without
                // any row click.
                Control<SimpleButton>(d, "simpleButton1").PerformClick();
            });
            Assert.Equal("03260000001", Control<TextEdit>(f, "TextNIE").Text);
            Assert.Equal("PEREZ", Control<TextEdit>(f, "TextApellido1").Text);
            Assert.Equal("1", Control<TextEdit>(f, "TextNumero").Text);
        }

        [Fact]
        public void UnNieSeBuscaPorElNombreDelDefendido()
        {
            Form f = Abre("Consulta de NIE");
            ConDialogos(() => Control<SimpleButton>(f, "Btndefen").PerformClick(), d =>
            {
                Control<TextEdit>(d, "textbusca").Text = "PEREZ GARCIA";
                // Searching by both surnames finds case 1 and loads its claveunica, which is 11.
                Control<SimpleButton>(d, "simpleButton1").PerformClick();
            });
            Assert.Equal("03260000001", Control<TextEdit>(f, "TextNIE").Text);
            Assert.Equal(11, ((FormNies)f).claveunica);
        }

        [Fact]
        public void UnNieBuscadoPorElDefendidoNoConservaElLetradoDelAnterior()
        {
            Form alta = Abre("Alta de NIE");
            Rellena(alta);
            Control<TextEdit>(alta, "TextLetrado").Text = "";
            Control<CheckEdit>(alta, "CheckAUto").Checked = true;
            // The first case is saved with no lawyer. Searching its defendant from a form that
            // holds case 1 must then clear the lawyer field instead of keeping case 1's lawyer.
            ConDialogos(() => Control<SimpleButton>(alta, "BtnNienuevo").PerformClick());
            Form f = Consulta("03260000001");
            ConDialogos(() => Control<SimpleButton>(f, "Btndefen").PerformClick(), d =>
            {
                Control<TextEdit>(d, "textbusca").Text = "MARTIN, LUIS";
                Control<SimpleButton>(d, "simpleButton1").PerformClick();
            });
            Assert.Equal(Control<TextEdit>(alta, "TextNIE").Text, Control<TextEdit>(f, "TextNIE").Text);
            Assert.Equal("", Control<TextEdit>(f, "TextLetrado").Text);
        }

        [Fact]
        public void UnNieSeBuscaPorSuFecha()
        {
            Form f = Abre("Consulta de NIE");
            ConDialogos(() => Control<SimpleButton>(f, "BtnFecha").PerformClick(), d =>
            {
                Control<TextEdit>(d, "textbusca").Text = "20/11/2026";
                Control<SimpleButton>(d, "simpleButton1").PerformClick();
            });
            Assert.Equal("03260000002", Control<TextEdit>(f, "TextNIE").Text);
        }

        [Fact]
        public void UnNieQueNoExisteSeAvisaYDejaLaFichaEnBlanco()
        {
            Form f = Consulta("03260000001");
            Control<TextBox>(f, "TextBusNIE").Text = "03269999999";
            // An unknown NIE shows one message, blanks TextNIE and leaves the fields editable.
            Assert.Single(ConDialogos(() => Control<SimpleButton>(f, "BtnBuscarNIE").PerformClick()));
            Assert.Equal("", Control<TextEdit>(f, "TextNIE").Text);
            Assert.False(Control<TextEdit>(f, "TextApellido1").Properties.ReadOnly);
        }

        /// <summary>
        /// This is both the CN of the generated certificate and the item picked in the log-in
        /// combo, so the two must stay equal.
        /// </summary>
        const string Usuario = "PRUEBA PRUEBA USUARIO - 12345678Z";

        // Runs accion with the user's certificate in the store, as after the log-in; or with the
        // certificate of a file of tests/certs.
        static void ConCertificado(Action accion, string fichero = null)
        {
            string cer = Path.Combine(Path.GetTempPath(), "melvinex-prueba.cer");
            // openssl writes a one-day self-signed certificate with that CN, in DER form, to the
            // temp folder. The key goes to /dev/null because only the public certificate is needed
            // in the store. openssl must be on PATH, and WaitForExit blocks until the file exists.
            if (fichero == null)
                Process.Start(new ProcessStartInfo("openssl", "req -x509 -newkey rsa:2048 -nodes -days 1 -keyout /dev/null -outform DER -out " + cer + " -subj \"/CN=" + Usuario + "\"") { UseShellExecute = false, RedirectStandardError = true }).WaitForExit();
            // A file name passed in is resolved against the test assembly's base directory.
            X509Certificate2 certificado = new X509Certificate2(fichero == null ? cer : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fichero));
            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            // The certificate goes into the current user's personal store and is removed in
            // finally, even when accion throws, so no later test sees it.
            store.Open(OpenFlags.ReadWrite);
            store.Add(certificado);
            try
            {
                accion();
            }
            finally
            {
                store.Remove(certificado);
                store.Close();
            }
        }

        [Fact]
        public void ElCertificadoDelUsuarioEntraAlMenu()
        {
            ConCertificado(() =>
            {
                FormMenuInicio inicio = new FormMenuInicio();
                inicio.Show();
                Control<ComboBoxEdit>(inicio, "comboBoxEditCert").SelectedItem = Usuario;
                Control<SimpleButton>(inicio, "BtnAceptar").PerformClick();
                Assert.Single(Application.OpenForms.OfType<FormMenuP>());
                Assert.False(inicio.Visible);
            });
        }

        [Fact]
        public void SinCertificadosElInicioLosBuscaDeNuevoAlAceptar()
        {
            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadWrite);
            // A copy of the installed certificates is kept before they are all taken out, so the
            // log-in starts with none and the finally block can put every one back.
            X509Certificate2Collection instalados = new X509Certificate2Collection(store.Certificates);
            store.RemoveRange(instalados);
            try
            {
                FormMenuInicio inicio = new FormMenuInicio();
                inicio.Show();
                Control<SimpleButton>(inicio, "BtnAceptar").PerformClick();
                // Aceptar with no certificate opens no menu.
                Assert.Empty(Application.OpenForms.OfType<FormMenuP>());
                ConCertificado(() =>
                {
                    Control<SimpleButton>(inicio, "BtnAceptar").PerformClick();
                    // The first click comes after the certificate was added and searches again;
                    // the second click enters with it, and the menu then opens exactly once.
                    Control<SimpleButton>(inicio, "BtnAceptar").PerformClick();
                });
                Assert.Single(Application.OpenForms.OfType<FormMenuP>());
            }
            finally
            {
                store.AddRange(instalados);
                store.Close();
            }
        }

        [Fact]
        public void AltaDeNieCargaSusListas()
        {
            Form f = Abre("Alta de NIE");
            Assert.NotEqual(0, Filas(Control<LookUpEdit>(f, "comboMateria").Properties.DataSource));
            foreach (string materia in new[] { "P-5", "C" })
                Control<LookUpEdit>(f, "comboMateria").EditValue = materia;
            Assert.Equal("C", Control<LookUpEdit>(f, "comboJuris1").EditValue);
        }

        [Fact]
        public void ConsultaDeNieMuestraElExpediente()
        {
            Form f = Abre("Consulta de NIE");
            Control<TextBox>(f, "TextBusNIE").Text = "03260000001";
            Control<SimpleButton>(f, "BtnBuscarNIE").PerformClick();
            // The search fills the case number of the loaded case.
            Assert.Equal("1", Control<TextEdit>(f, "TextNumero").Text);
        }

        [Fact]
        public void ElUsuarioDeAlgecirasEntraYDesignacionesListaLosExpedientesDelPeriodoYJuntaSusCartasAlJuzgadoYAlLetrado()
        {
            ConCertificado(() =>
            {
                FormMenuInicio inicio = new FormMenuInicio();
                inicio.Show();
                Control<ComboBoxEdit>(inicio, "comboBoxEditCert").SelectedItem = "USUARIO DE ALGECIRAS - 87654321X";
                // This user enters without any modal window.
                Assert.Empty(ConDialogos(() => Control<SimpleButton>(inicio, "BtnAceptar").PerformClick()));
            }, "prueba-algeciras.cer");
            Assert.Single(Application.OpenForms.OfType<FormMenuP>()).Controls.OfType<SimpleButton>().Single(b => b.Text == "Designaciones").PerformClick();
            Form f = Assert.Single(Application.OpenForms.OfType<FormDesigna>());
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            // A search before any period is set lists nothing.
            Assert.Equal(0, Filas(Control<GridControl>(f, "gridControl1").DataSource));
            Control<DateEdit>(f, "dateEditIni").EditValue = new DateTime(2026, 11, 1);
            Control<DateEdit>(f, "dateEditFin").EditValue = new DateTime(2026, 12, 31);
            Control<RadioGroup>(f, "radioGroup1").SelectedIndex = 1;
            // A case whose situation is INS is not listed.
            new ConnAbog().ExecSql("INSERT INTO CABOGADOS3.dbo.FASIGNA (NUMERO, FECHA, PARTIDO, CIVILPENAL, SITUACION, FECHASITUACION, REGISTRO) VALUES (0, '2026-11-21', '9', 'C', 'INS', '2026-11-21', '03260000090')");
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            // Only one case falls in the period, and the row with situation INS that was inserted
            // just above is left out.
            Assert.Equal("03260000002", Assert.Single(((DataTable)Control<GridControl>(f, "gridControl1").DataSource).Rows.Cast<DataRow>())["REGISTRO"]);
            Control<SimpleButton>(f, "BtnPrintEj").PerformClick();
            Control<SimpleButton>(f, "BtnImpLetrado").PerformClick();
            // Each print shows its letters joined in a viewer: the court's, then the lawyer's.
            VisorPDF2[] visores = Application.OpenForms.OfType<VisorPDF2>().ToArray();
            // Code page 28591 is ISO-8859-1, which maps every byte to one char, so the PDF bytes
            // can be searched as text. A PDF content stream holds literal strings inside
            // parentheses.
            string[] cartas = visores.Select(v => System.Text.Encoding.GetEncoding(28591).GetString(v.visor1.DocumentBytes)).ToArray();
            Assert.Equal(new[] { 1, 1 }, visores.Select(v => v.visor1.PageCount));
            // Only the second print, the one for the lawyer, holds the letter addressed to the
            // lawyer.
            Assert.DoesNotContain("(Designacion al letrado)", cartas[0]);
            Assert.Contains("(Designacion al letrado)", cartas[1]);
            Control<DateEdit>(f, "dateEditIni").EditValue = new DateTime(2025, 1, 1);
            Control<DateEdit>(f, "dateEditFin").EditValue = new DateTime(2025, 1, 31);
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            // A period with no cases lists nothing again.
            Assert.Equal(0, Filas(Control<GridControl>(f, "gridControl1").DataSource));
        }

        [Theory]
        [InlineData("Listas de guardias")]
        [InlineData("Listas de guardias (todas)")]
        [InlineData("Letrados por partido")]
        public void LasListasCarganLosPartidosYSinElegirUnoNoBuscanNiImprimen(string opcion)
        {
            Form f = Abre(opcion);
            Assert.NotEqual(0, Filas(Control<GridLookUpEdit>(f, "gridLookUpEditPartido").Properties.DataSource));
            int abiertas = Application.OpenForms.Count;
            // With no district chosen, Buscar leaves the grid unbound and Imprimir opens no form,
            // which the count of open forms shows.
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            Control<SimpleButton>(f, "BtnImprimir").PerformClick();
            Assert.Null(Control<GridControl>(f, "gridControl1").DataSource);
            Assert.Equal(abiertas, Application.OpenForms.Count);
            // Nor does a district with no lawyers or duties print.
            Control<GridLookUpEdit>(f, "gridLookUpEditPartido").EditValue = "9VG";
            // Find is used because only some of the three forms have year and month combos. Concat
            // of empty results is fine, and index 0 picks the first entry of each combo found.
            foreach (ComboBoxEdit c in f.Controls.Find("comboBoxEditAno", true).Concat(f.Controls.Find("comboBoxEditMes", true)))
                c.SelectedIndex = 0;
            Control<SimpleButton>(f, "BtnImprimir").PerformClick();
            Assert.Equal(abiertas, Application.OpenForms.Count);
        }

        [Fact]
        public void AltaDeGuardiaLaAnadeConElPuestoDelLetradoEnLaLista()
        {
            ConnAbog c = new ConnAbog();
            string guardias = "SELECT idLetrado, intSecuencia FROM PROCAC.dbo.tblGuardias WHERE strPartidoCyrobex = '9' AND strAnoMes = '202611'";
            int antes = c.CreateDataSet(guardias).Tables[0].Rows.Count;
            // FormAltaGuardia is built directly with its public fields set, without the list form.
            // The new duty must be the last row read, with intSecuencia 2 for this lawyer.
            FormAltaGuardia f = new FormAltaGuardia { idpartidostr = "9", idguadiascabecera = "1", idpartido = "1", aniomes = "202611" };
            f.Show();
            Control<DateEdit>(f, "dateEditFecha").EditValue = new DateTime(2026, 11, 3);
            Control<TextEdit>(f, "textLetrado").Text = "102";
            Control<SimpleButton>(f, "BtnAceptar").PerformClick();
            DataTable despues = c.CreateDataSet(guardias).Tables[0];
            Assert.Equal(antes + 1, despues.Rows.Count);
            Assert.Equal(2, Convert.ToInt32(despues.Rows[despues.Rows.Count - 1]["intSecuencia"]));
        }

        [Fact]
        public void ListasPorTrimestreBuscaLasGuardias()
        {
            Form f = Abre("Listas por trimestre");
            // The year is typed as text, and the first district is chosen; the test only requires
            // some duties to be found.
            Control<ComboBoxEdit>(f, "comboBoxEditAno").Text = "2026";
            Control<ComboBoxEdit>(f, "comboBoxEditMes").SelectedIndex = 3;
            Control<ComboBoxEdit>(f, "comboPartido").SelectedIndex = 0;
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            Assert.NotEqual(0, Filas(Control<GridControl>(f, "gridControlLista").DataSource));
        }

        [Fact]
        public void ColegiadosMuestraLaFicha()
        {
            System.IO.MemoryStream png = new System.IO.MemoryStream();
            // A valid 4×4 PNG is stored for one member, and bytes that are no image for the other,
            // so both photo paths are exercised.
            new System.Drawing.Bitmap(4, 4).Save(png, System.Drawing.Imaging.ImageFormat.Png);
            ConnAbog c = new ConnAbog();
            c.ExecSql("UPDATE CABOGADOS.dbo.FABOGADO SET FOTO = @foto WHERE CODIGO = 101", new System.Data.SqlClient.SqlParameter("@foto", png.ToArray()));
            c.ExecSql("UPDATE CABOGADOS.dbo.FABOGADO SET FOTO = @foto WHERE CODIGO = 102", new System.Data.SqlClient.SqlParameter("@foto", System.Text.Encoding.ASCII.GetBytes("SIN IMAGEN")));
            Form f = Abre("Colegiados");
            PictureBox foto = Control<PictureBox>(f, "pictureBox1");
            Control<TextEdit>(f, "TextBusCol").Text = "101";
            Control<SimpleButton>(f, "BtnBuscarNUM").PerformClick();
            Assert.Equal("GOMEZ SANCHEZ, ANTONIO", Control<TextEdit>(f, "textEditNomComp").Text);
            Assert.NotNull(foto.Image);
            // A photo that is not an image shows none, and the member still loads.
            Control<TextEdit>(f, "TextBusCol").Text = "102";
            Control<SimpleButton>(f, "BtnBuscarNUM").PerformClick();
            Assert.Equal("MARTIN DIAZ, LUCIA", Control<TextEdit>(f, "textEditNomComp").Text);
            Assert.Null(foto.Image);
            // Member 101 is loaded again so that a photo is showing. The unknown code 999 must
            // then clear the name, the turn grid and that photo.
            Control<TextEdit>(f, "TextBusCol").Text = "101";
            Control<SimpleButton>(f, "BtnBuscarNUM").PerformClick();
            Control<TextEdit>(f, "TextBusCol").Text = "999";
            Control<SimpleButton>(f, "BtnBuscarNUM").PerformClick();
            Assert.Equal("", Control<TextEdit>(f, "textEditNomComp").Text);
            Assert.Null(Control<GridControl>(f, "gridControlTurno").DataSource);
            Assert.Null(foto.Image);
        }

        [Fact]
        public void PeticionesListaLasPendientesDeLaDelegacion()
        {
            Form f = Abre("Peticiones de NIE por internet");
            Assert.NotEqual(0, Filas(Control<GridControl>(f, "gridControlWeb").DataSource));
            // The delegation's district is preselected in the district lookup.
            Assert.Equal("ALGECIRAS", Control<GridLookUpEdit>(f, "gridLookUpEditPartido").Text);
        }

        [Theory]
        [InlineData("12345678Z", true)]
        [InlineData("12345678A", false)]
        [InlineData("X1234567L", true)]
        [InlineData("B12345674", true)]
        [InlineData("B12345675", false)]
        [InlineData("Q0000000J", true)]
        [InlineData("", false)]
        public void ValidaNifCifNie(string documento, bool valido)
        {
            // The cases are a NIF with its right control letter and with a wrong one, a NIE
            // starting with X, a CIF with a right and a wrong control digit, a Q-type CIF, and
            // empty text, which must be refused.
            Assert.Equal(valido, new ConnAbog().valida_NIFCIFNIE(documento));
        }

        [Fact]
        public void NumeroNieDaElSiguienteExpediente()
        {
            ConnAbog c = new ConnAbog();
            int ultimo = Convert.ToInt32(c.CreateDataSet("SELECT MAX(NUMERO) FROM CABOGADOS3.dbo.FASIGNA").Tables[0].Rows[0][0]);
            // Numero_NIE returns "NIE,number" for the query's top row. Worked example: a highest
            // NUMERO of 41 in a year ending 26 gives "03260000042,42".
            string[] nie = c.Numero_NIE("Select top 1 * from Cabogados3.dbo.FASIGNA order by numero desc").Split(',');
            Assert.Equal((ultimo + 1).ToString(), nie[1]);
            Assert.Equal("03" + DateTime.Now.ToString("yy") + (ultimo + 1).ToString("D7"), nie[0]);
            Assert.Equal(11, nie[0].Length);
        }

        [Fact]
        public void CodigoPostalDaPoblacionYProvincia()
        {
            ConnAbog c = new ConnAbog();
            Assert.Equal("ALGECIRAS", c.pobla("11201"));
            Assert.Equal("CADIZ", c.PROVI("11201"));
            // An unknown postal code gives empty text, not null.
            Assert.Equal("", c.pobla("99999"));
        }

        [Fact]
        public void FasignaSeLeeYSeActualiza()
        {
            Assert.NotEqual(0, FASIGNAClase.Tabla().Rows.Count);
            // Buscar takes a filter expression and returns one case, and Actualizar reports
            // success with a fixed message.
            FASIGNAClase fasigna = FASIGNAClase.Buscar("NUMERO = 1");
            // A new suffix on every run makes the value differ from what was stored before, so
            // reading it back proves that the write happened.
            string observa = "PRUEBA " + Guid.NewGuid().ToString("N").Substring(0, 8);
            fasigna.OBSERVA = observa;
            Assert.Equal("Actualizado correctamente", fasigna.Actualizar());
            Assert.Equal(observa, FASIGNAClase.Buscar("NUMERO = 1").OBSERVA);
            // A date the case does not have is not written back.
            Assert.Equal(DBNull.Value, Fasigna("03260000001")["FECHADESIGNA"]);
            Assert.Equal(DBNull.Value, Fasigna("03260000001")["FECHANACIMIENTO"]);
            // A negative income loads as it is stored, and a new case reads its notes as empty.
            new ConnAbog().ExecSql("UPDATE CABOGADOS3.dbo.FASIGNA SET INGRESOS = -150 WHERE NUMERO = 2");
            // INGRESOS loads as a decimal and keeps its negative sign.
            Assert.Equal(-150m, FASIGNAClase.Buscar("NUMERO = 2").INGRESOS);
            // On a new FASIGNAClase, index 22 reads as empty text.
            Assert.Equal("", new FASIGNAClase()[22]);
            // Tabla returns null for a query that fails, instead of throwing.
            Assert.Null(FASIGNAClase.Tabla("SELECT * FROM NOEXISTE"));
        }
    }
}
