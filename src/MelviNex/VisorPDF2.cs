/*
 * DevExpress form titled "Documento" whose whole 800 by 900 client area is a PdfViewer; visor1 is
 * public and the form loads no document itself.
 */
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraPdfViewer;

namespace MelviNex
{
    public class VisorPDF2 : DevExpress.XtraEditors.XtraForm
    {
        public PdfViewer visor1 = new PdfViewer();

        public VisorPDF2()
        {
            Text = "Documento";
            ClientSize = new Size(800, 900);
            visor1.Dock = DockStyle.Fill;
            Controls.Add(visor1);
        }
    }
}
