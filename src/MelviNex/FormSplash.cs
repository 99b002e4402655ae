/*
 * Shows a DevExpress splash screen whose 360×90 client area is filled by one centred, bold
 * 12-point sans-serif label carrying the application title.
 */
using System.Drawing;
using System.Windows.Forms;

namespace MelviNex
{
    public class FormSplash : DevExpress.XtraSplashScreen.SplashScreen
    {
        public FormSplash()
        {
            ClientSize = new Size(360, 90);
            Controls.Add(new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleCenter, Font = new Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold), Text = "Aplicación Delegaciones" });
        }
    }
}
