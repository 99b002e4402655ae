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
            CultureInfo.DefaultThreadCurrentCulture = Thread.CurrentThread.CurrentCulture = new CultureInfo("es-ES");
            foreach (Type t in new[] { typeof(ConnAbog), typeof(WsDelegacionesCs.Delegaciones), typeof(FASIGNAClase), typeof(TableAdapterBase) })
                RuntimeHelpers.RunClassConstructor(t.TypeHandle);
        }

        public void Dispose()
        {
            foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                f.Dispose();
        }

        static T Control<T>(Form f, string nombre) where T : Control
        {
            return (T)f.Controls.Find(nombre, true).Single();
        }

        static int Filas(object origen)
        {
            if (origen is BindingSource b) return b.Count;
            if (origen is DataSet d) return d.Tables[0].Rows.Count;
            return ((DataTable)origen).Rows.Count;
        }

        // Opens a menu entry of the delegation whose base data has cases, requests and rosters.
        static Form Abre(string opcion)
        {
            FormMenuP menu = new FormMenuP("12345678Z", "9");
            menu.Show();
            menu.Controls.OfType<SimpleButton>().Single(b => b.Text == opcion).PerformClick();
            return Application.OpenForms[Application.OpenForms.Count - 1];
        }

        // Runs accion; each modal window it opens (dialog or message box) is handed to alAbrir,
        // then closed. Returns the windows in the order they opened.
        static List<Form> ConDialogos(Action accion, Action<Form> alAbrir = null)
        {
            List<Form> antes = Application.OpenForms.Cast<Form>().ToList();
            List<Form> abiertos = new List<Form>();
            System.Windows.Forms.Timer reloj = new System.Windows.Forms.Timer { Interval = 300 };
            reloj.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                    if (f.Modal && !antes.Contains(f) && !abiertos.Contains(f))
                    {
                        abiertos.Add(f);
                        alAbrir?.Invoke(f);
                        Console.WriteLine("DLG " + f.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance)?.GetValue(f));
                        f.Close();
                    }
            };
            reloj.Start();
            try { accion(); }
            finally { reloj.Stop(); }
            return abiertos;
        }

        // Fills what a new NIE needs: the required fields and the address and court.
        static void Rellena(Form f)
        {
            Control<LookUpEdit>(f, "comboMateria").EditValue = "P";
            Control<LookUpEdit>(f, "Combotipodoc").EditValue = "1";
            Control<TextEdit>(f, "TextNombre").Text = "LUIS";
            Control<TextEdit>(f, "TextApellido1").Text = "MARTIN";
            Control<RadioGroup>(f, "RadioSExo").SelectedIndex = 0;
            Control<RadioGroup>(f, "RadioRegeco").SelectedIndex = 0;
            Control<TextEdit>(f, "texNunintFam").Text = "1";
            Control<TextEdit>(f, "TextPais").Text = "ESP";
            Control<TextBox>(f, "TextPretension").Text = "DEFENSA PENAL";
            Control<TextEdit>(f, "TextTribunal").Text = "901";
            Control<TextEdit>(f, "TextTipoVia").Text = "CL";
            Control<TextEdit>(f, "TextVia").Text = "REAL";
            Control<TextEdit>(f, "TextNumvia").Text = "3";
            Control<TextEdit>(f, "TextCP").Text = "11201";
            Control<TextEdit>(f, "TextLetrado").Text = "101";
            Control<ComboBox>(f, "comboPArtePRoc").SelectedIndex = 0;
        }

        static DataRow Fasigna(string nie)
        {
            DataTable t = new ConnAbog().CreateDataSet("SELECT * FROM CABOGADOS3.dbo.FASIGNA WHERE REGISTRO = @nie", new System.Data.SqlClient.SqlParameter("@nie", nie)).Tables[0];
            return t.Rows.Count > 0 ? t.Rows[0] : null;
        }

        [Fact]
        public void AltaDeNieLoGuardaConSuNumeroYLaPeticion()
        {
            Form f = Abre("Alta de NIE");
            Rellena(f);
            Control<CheckEdit>(f, "CheckAUto").Checked = true;
            List<Form> dialogos = ConDialogos(() => Control<SimpleButton>(f, "BtnNienuevo").PerformClick());
            string nie = Control<TextEdit>(f, "TextNIE").Text;
            Assert.IsType<FormMessageBox>(Assert.Single(dialogos));
            Assert.Equal(11, nie.Length);
            DataRow fila = Fasigna(nie);
            Assert.Equal("MARTIN", fila["DEFENDIDOAPE1"]);
            Assert.Equal(101, Convert.ToInt32(fila["LETRADO1"]));
            Assert.Equal(1, new ConnAbog().CreateDataSet("SELECT * FROM CABOGADOS3.dbo.FPETICIONES WHERE IDEXP = @nie", new System.Data.SqlClient.SqlParameter("@nie", nie)).Tables[0].Rows.Count);
        }

        [Fact]
        public void AltaDeNieSinLosDatosObligatoriosAvisaYNoGuarda()
        {
            Form f = Abre("Alta de NIE");
            Rellena(f);
            Control<TextEdit>(f, "TextApellido1").Text = "";
            Control<CheckEdit>(f, "CheckAUto").Checked = true;
            Assert.Single(ConDialogos(() => Control<SimpleButton>(f, "BtnNienuevo").PerformClick()));
            Assert.Equal("", Control<TextEdit>(f, "TextNIE").Text);
        }

        [Fact]
        public void ConsultaDeNieGuardaLoModificado()
        {
            Form f = Consulta("03260000001");
            Control<SimpleButton>(f, "BtnModificar").PerformClick();
            Control<TextEdit>(f, "texNunintFam").Text = "2";
            Control<TextBox>(f, "TextPretension").Text = "DEFENSA PENAL";
            Control<ComboBox>(f, "comboPArtePRoc").SelectedIndex = 1;
            Control<TextBox>(f, "TextObserva").Text = "CAMBIO DE DOMICILIO";
            Assert.Single(ConDialogos(() => Control<SimpleButton>(f, "BtnAceptar").PerformClick()));
            Assert.Equal("CAMBIO DE DOMICILIO", Fasigna("03260000001")["OBSERVA"]);
            Assert.False(Control<SimpleButton>(f, "BtnAceptar").Enabled);
        }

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
            Control<SimpleButton>(Consulta("03260000002"), "BtnImprimir").PerformClick();
            VisorPDF2 visor = Assert.Single(Application.OpenForms.OfType<VisorPDF2>());
            Assert.Equal(1, visor.visor1.PageCount);
            DataTable salida = new ConnAbog().CreateDataSet("SELECT RESUMEN, FICHERO FROM REGES.dbo.RegistroSalidaFicha WHERE EXPNIE = '03260000002'").Tables[0];
            Assert.Equal("DEFENDIDO", Assert.Single(salida.Rows.Cast<DataRow>())["RESUMEN"]);
        }

        static void DobleClic(Control c)
        {
            c.GetType().GetMethod("OnDoubleClick", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(c, new object[] { EventArgs.Empty });
        }

        [Fact]
        public void ElTribunalSeEligeEnSuLista()
        {
            Form f = Abre("Alta de NIE");
            ConDialogos(() => Control<SimpleButton>(f, "BtnTRibunal").PerformClick(), d =>
            {
                DataGridView lista = d.Controls.OfType<DataGridView>().Single();
                lista.CurrentCell = lista.Rows.Cast<DataGridViewRow>().Single(r => r.Cells[0].Value.ToString() == "902").Cells[0];
                DobleClic(lista);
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
                Control<GridLookUpEdit>(d, "gridLookUpEdittupodoc").EditValue = "1";
                Control<GridLookUpEdit>(d, "gridLookUpEditparent").EditValue = "T";
                Control<TextEdit>(d, "texDNI").Text = "12345678Z";
                Control<TextEdit>(d, "texApe1").Text = "lopez";
                Control<TextEdit>(d, "textNom").Text = "ana";
                Control<CheckEdit>(d, "checkAuto").Checked = true;
                Control<SimpleButton>(d, "BtnAñadir").PerformClick();
            });
            Assert.IsType<FormRepresentante>(Assert.Single(dialogos));
            ConnAbog c = new ConnAbog();
            Assert.Equal("LOPEZ", c.CreateDataSet("SELECT APE1 FROM CABOGADOS3.dbo.FASIGNAREPRESENTANTELEGAL WHERE NUMERO = 2").Tables[0].Rows[0][0]);
            Assert.Equal("12345678Z", c.CreateDataSet("SELECT DEFENDIDONIF FROM CABOGADOS3.dbo.FPETICIONES WHERE IDEXP = '03260000002'").Tables[0].Rows[0][0]);
        }

        [Fact]
        public void ElCertificadoDelUsuarioEntraAlMenu()
        {
            const string nombre = "PRUEBA PRUEBA USUARIO - 12345678Z";
            string cer = Path.Combine(Path.GetTempPath(), "melvinex-prueba.cer");
            Process.Start(new ProcessStartInfo("openssl", "req -x509 -newkey rsa:2048 -nodes -days 1 -keyout /dev/null -outform DER -out " + cer + " -subj \"/CN=" + nombre + "\"") { UseShellExecute = false, RedirectStandardError = true }).WaitForExit();
            X509Certificate2 certificado = new X509Certificate2(cer);
            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadWrite);
            store.Add(certificado);
            try
            {
                FormMenuInicio inicio = new FormMenuInicio();
                inicio.Show();
                Control<ComboBoxEdit>(inicio, "comboBoxEditCert").SelectedItem = nombre;
                Control<SimpleButton>(inicio, "BtnAceptar").PerformClick();
                Assert.Single(Application.OpenForms.OfType<FormMenuP>());
                Assert.False(inicio.Visible);
            }
            finally
            {
                store.Remove(certificado);
                store.Close();
            }
        }

        [Fact]
        public void AltaDeNieCargaSusListas()
        {
            Form f = Abre("Alta de NIE");
            Assert.NotEqual(0, Filas(Control<LookUpEdit>(f, "comboMateria").Properties.DataSource));
        }

        [Fact]
        public void ConsultaDeNieMuestraElExpediente()
        {
            Form f = Abre("Consulta de NIE");
            Control<TextBox>(f, "TextBusNIE").Text = "03260000001";
            Control<SimpleButton>(f, "BtnBuscarNIE").PerformClick();
            Assert.Equal("1", Control<TextEdit>(f, "TextNumero").Text);
        }

        [Fact]
        public void DesignacionesListaLosExpedientesDelPeriodo()
        {
            Form f = Abre("Designaciones");
            Control<DateEdit>(f, "dateEditIni").EditValue = new DateTime(2026, 11, 1);
            Control<DateEdit>(f, "dateEditFin").EditValue = new DateTime(2026, 12, 31);
            Control<RadioGroup>(f, "radioGroup1").SelectedIndex = 0;
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            Assert.NotEqual(0, Filas(Control<GridControl>(f, "gridControl1").DataSource));
        }

        [Theory]
        [InlineData("Listas de guardias")]
        [InlineData("Listas de guardias (todas)")]
        [InlineData("Letrados por partido")]
        public void LasListasCarganLosPartidos(string opcion)
        {
            Form f = Abre(opcion);
            Assert.NotEqual(0, Filas(Control<GridLookUpEdit>(f, "gridLookUpEditPartido").Properties.DataSource));
        }

        [Fact]
        public void AltaDeGuardiaLaAnadeConElPuestoDelLetradoEnLaLista()
        {
            ConnAbog c = new ConnAbog();
            string guardias = "SELECT idLetrado, intSecuencia FROM PROCAC.dbo.tblGuardias WHERE strPartidoCyrobex = '9' AND strAnoMes = '202611'";
            int antes = c.CreateDataSet(guardias).Tables[0].Rows.Count;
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
            Control<ComboBoxEdit>(f, "comboBoxEditAno").Text = "2026";
            Control<ComboBoxEdit>(f, "comboBoxEditMes").SelectedIndex = 3;
            Control<ComboBoxEdit>(f, "comboPartido").SelectedIndex = 0;
            Control<SimpleButton>(f, "BtnBuscar").PerformClick();
            Assert.NotEqual(0, Filas(Control<GridControl>(f, "gridControlLista").DataSource));
        }

        [Fact]
        public void ColegiadosMuestraLaFicha()
        {
            Form f = Abre("Colegiados");
            Control<TextEdit>(f, "TextBusCol").Text = "101";
            Control<SimpleButton>(f, "BtnBuscarNUM").PerformClick();
            Assert.Equal("GOMEZ SANCHEZ, ANTONIO", Control<TextEdit>(f, "textEditNomComp").Text);
        }

        [Fact]
        public void PeticionesListaLasPendientesDeLaDelegacion()
        {
            Form f = Abre("Peticiones de NIE por internet");
            Assert.NotEqual(0, Filas(Control<GridControl>(f, "gridControlWeb").DataSource));
        }

        [Theory]
        [InlineData("12345678Z", true)]
        [InlineData("12345678A", false)]
        [InlineData("X1234567L", true)]
        [InlineData("B12345674", true)]
        [InlineData("B12345675", false)]
        [InlineData("", false)]
        public void ValidaNifCifNie(string documento, bool valido)
        {
            Assert.Equal(valido, new ConnAbog().valida_NIFCIFNIE(documento));
        }

        [Fact]
        public void NumeroNieDaElSiguienteExpediente()
        {
            ConnAbog c = new ConnAbog();
            int ultimo = Convert.ToInt32(c.CreateDataSet("SELECT MAX(NUMERO) FROM CABOGADOS3.dbo.FASIGNA").Tables[0].Rows[0][0]);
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
            Assert.Equal("", c.pobla("99999"));
        }

        [Fact]
        public void FasignaSeLeeYSeActualiza()
        {
            Assert.NotEqual(0, FASIGNAClase.Tabla().Rows.Count);
            FASIGNAClase fasigna = FASIGNAClase.Buscar("NUMERO = 1");
            string observa = "PRUEBA " + Guid.NewGuid().ToString("N").Substring(0, 8);
            fasigna.OBSERVA = observa;
            Assert.Equal("Actualizado correctamente", fasigna.Actualizar());
            Assert.Equal(observa, FASIGNAClase.Buscar("NUMERO = 1").OBSERVA);
            Assert.Null(FASIGNAClase.Tabla("SELECT * FROM NOEXISTE"));
        }
    }
}
