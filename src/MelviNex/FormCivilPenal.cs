/*
 * Shows four subjects as a single row of radio buttons, with "P-5" chosen at the start. The caller
 * reads RadioMareria.EditValue, which holds the value (P-5, P+5, G or E) rather than the caption.
 */
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;

namespace MelviNex
{
    // Asks the subject of an approved NIE request (the VB part's FormPreguntaAcepta, with
    // Extranjería added as the caller's fourth choice). Aceptar answers OK, Cancelar Cancel.
    public class FormCivilPenal : XtraForm
    {
        public RadioGroup RadioMareria = new RadioGroup();

        public FormCivilPenal()
        {
            Text = "Materia";
            StartPosition = FormStartPosition.CenterParent;
            ClientSize = new Size(420, 200);
            RadioMareria.Properties.Columns = 4;
            RadioMareria.Properties.Items.AddRange(new RadioGroupItem[] { new RadioGroupItem("P-5", "Penal - 5"), new RadioGroupItem("P+5", "Penal+5"), new RadioGroupItem("G", "Violencia"), new RadioGroupItem("E", "Extranjería") });
            RadioMareria.EditValue = "P-5";
            RadioMareria.Location = new Point(80, 56);
            RadioMareria.Size = new Size(320, 38);
            Controls.Add(RadioMareria);
            Controls.Add(new Label { Text = "Materia", AutoSize = true, Location = new Point(20, 70) });
            // Both buttons close a modal form through their DialogResult, so no click handler is
            // needed.
            Controls.Add(new SimpleButton { Text = "&Aceptar", DialogResult = DialogResult.OK, Location = new Point(30, 150), Size = new Size(90, 28) });
            Controls.Add(new SimpleButton { Text = "&Cancelar", DialogResult = DialogResult.Cancel, Location = new Point(300, 150), Size = new Size(90, 28) });
        }
    }
}
