/*
 * Shows the text in bold and places the answer buttons along the right, each of which closes the
 * dialog with its own DialogResult.
 */
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace MelviNex
{
    // A message box as a form of the program: the text, and one button per answer of the buttons
    // asked for, in the order of MessageBoxButtons.
    public class FormMessageBox : XtraForm
    {
        /// <summary>
        /// The array is indexed by the MessageBoxButtons value, so its rows must follow that enum's
        /// order: OK 0, OKCancel 1, AbortRetryIgnore 2, YesNoCancel 3, YesNo 4, RetryCancel 5. A
        /// value past the last row throws.
        /// </summary>
        private static readonly DialogResult[][] Respuestas =
        {
            new[] { DialogResult.OK },
            new[] { DialogResult.OK, DialogResult.Cancel },
            new[] { DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore },
            new[] { DialogResult.Yes, DialogResult.No, DialogResult.Cancel },
            new[] { DialogResult.Yes, DialogResult.No },
            new[] { DialogResult.Retry, DialogResult.Cancel },
        };

        public FormMessageBox(string texto, string titulo, MessageBoxButtons botones)
        {
            Text = titulo;
            StartPosition = FormStartPosition.CenterParent;
            FormBorderStyle = FormBorderStyle.FixedDialog;
            ClientSize = new Size(360, 130);
            Controls.Add(new LabelControl { Text = texto, Location = new Point(20, 24), Font = new Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold) });
            DialogResult[] respuestas = Respuestas[(int)botones];
            for (int i = 0; i < respuestas.Length; i++)
            {
                // The captions are the enum names, such as "Yes" or "Cancel".
                SimpleButton boton = new SimpleButton { Text = respuestas[i].ToString(), DialogResult = respuestas[i], Size = new Size(90, 30) };
                // Each button takes 100 pixels counted back from the right edge. With three
                // buttons in the 360-wide client, x is 60, 160 and 260.
                boton.Location = new Point(ClientSize.Width - (respuestas.Length - i) * 100, 84);
                Controls.Add(boton);
            }
        }
    }
}
