using System;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using iTextSharp.text.pdf;
using Xunit;

namespace MelviNex.Tests
{
    // The legal-aid form filled from a case, as FormNies prints it, on ColegioServer's base data.
    public class FormularioPdfTests : IDisposable
    {
        readonly string carpetaAnterior = Environment.CurrentDirectory;

        // The settings are read before the first SOAP client, as ProgramaTests reads them.
        static FormularioPdfTests()
        {
            RuntimeHelpers.RunClassConstructor(typeof(ProgramaTests).TypeHandle);
        }

        // The runner makes the test assembly's folder the current one; the program's Windows paths
        // are under its working folder (WORKDIR of test.sh).
        public FormularioPdfTests()
        {
            Environment.CurrentDirectory = Environment.GetEnvironmentVariable("WORKDIR") ?? carpetaAnterior;
        }

        public void Dispose()
        {
            Environment.CurrentDirectory = carpetaAnterior;
            foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                f.Dispose();
        }

        [Fact]
        public void ImprimirFormularioRellenaLaPlantillaConElExpediente()
        {
            FormMenuP menu = new FormMenuP("12345678Z", "9");
            menu.Show();
            menu.Controls.OfType<SimpleButton>().Single(b => b.Text == "Consulta de NIE").PerformClick();
            FormNies nies = Application.OpenForms.OfType<FormNies>().Single();
            ((TextBox)nies.Controls.Find("TextBusNIE", true).Single()).Text = "03260000001";
            nies.BtnBuscarNIE.PerformClick();
            nies.BtnImpform.PerformClick();

            PdfReader pdf = new PdfReader(Application.OpenForms.OfType<VisorPDF2>().Single().visor1.DocumentBytes);
            Assert.Empty(pdf.AcroFields.Fields);
            PdfDictionary campos = pdf.GetPageN(1).GetAsDict(PdfName.Resources).GetAsDict(PdfName.Xobject);
            string texto = string.Concat(campos.Keys.Cast<PdfName>().Select(k =>
                Encoding.ASCII.GetString(PdfReader.GetStreamBytes((PrStream)PdfReader.GetPdfObject(campos.Get(k))))));
            Assert.NotEmpty(nies.TextNombre.Text);
            Assert.Contains("(" + nies.TextNombre.Text.ToUpper() + ")", texto);
            Assert.Contains("(" + nies.TextApellido1.Text.ToUpper() + ")", texto);
            Assert.Contains("(" + nies.TextCP.Text.Substring(4, 1) + ")", texto);
            // A postal code shorter than its five boxes is printed too.
            nies.TextCP.Text = "112";
            nies.BtnImpform.PerformClick();
            Assert.Equal(2, Application.OpenForms.OfType<VisorPDF2>().Count());
        }
    }
}
