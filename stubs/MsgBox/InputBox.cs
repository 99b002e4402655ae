// Stand-in for the MsgBox library's InputBox, which can't be had here: a small dialog that asks for
// a text (or a choice from a list) and keeps what was typed in ResultValue. Compiled into MelviNex
// only: in a referenced assembly its namespace would hide VB's MsgBox function from the VB part.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace MsgBox
{
    public static class InputBox
    {
        public enum Language { English, Spanish, SpanishV2 }
        public enum Icon { Nothing, Information, Warning, Error, Question }
        public enum Buttons { Ok, OkCancel, YesNo, YesNoCancel }
        public enum Type { Nothing, TextBox, ComboBox }

        static Language language = Language.English;

        public static string ResultValue { get; private set; }

        public static void SetLanguage(Language lang) => language = lang;

        public static DialogResult ShowDialog(string message, string title = "", Icon icon = Icon.Nothing, Buttons buttons = Buttons.Ok,
            Type type = Type.Nothing, IEnumerable<string> listItems = null, bool showInTaskBar = false, Font formFont = null)
        {
            bool es = language != Language.English;
            using (var form = new Form { Text = title, FormBorderStyle = FormBorderStyle.FixedDialog, MinimizeBox = false, MaximizeBox = false,
                StartPosition = FormStartPosition.CenterScreen, ShowInTaskbar = showInTaskBar, ClientSize = new Size(420, 150) })
            {
                if (formFont != null) form.Font = formFont;
                var picture = new PictureBox { Location = new Point(12, 12), Size = new Size(32, 32), Image = IconImage(icon) };
                var label = new Label { Text = message, Location = new Point(56, 12), Size = new Size(352, 40) };
                Control input = type == Type.ComboBox
                    ? new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, DataSource = (listItems ?? Enumerable.Empty<string>()).ToList() }
                    : (Control)new TextBox();
                input.SetBounds(56, 60, 352, 24);
                input.Visible = type != Type.Nothing;
                form.Controls.AddRange(new Control[] { picture, label, input });
                var results = buttons == Buttons.Ok ? new[] { DialogResult.OK }
                    : buttons == Buttons.OkCancel ? new[] { DialogResult.OK, DialogResult.Cancel }
                    : buttons == Buttons.YesNo ? new[] { DialogResult.Yes, DialogResult.No }
                    : new[] { DialogResult.Yes, DialogResult.No, DialogResult.Cancel };
                int x = form.ClientSize.Width - 12 - results.Length * 96;
                foreach (var result in results)
                {
                    var button = new Button { Text = Caption(result, es), DialogResult = result, Location = new Point(x, 108), Size = new Size(88, 28) };
                    form.Controls.Add(button);
                    if (result == results[0]) form.AcceptButton = button;
                    if (result == DialogResult.Cancel || result == DialogResult.No) form.CancelButton = button;
                    x += 96;
                }
                var answer = form.ShowDialog();
                ResultValue = input.Text;
                return answer;
            }
        }

        static string Caption(DialogResult result, bool es)
        {
            switch (result)
            {
                case DialogResult.OK: return es ? "Aceptar" : "OK";
                case DialogResult.Cancel: return es ? "Cancelar" : "Cancel";
                case DialogResult.Yes: return es ? "Sí" : "Yes";
                default: return "No";
            }
        }

        static Image IconImage(Icon icon)
        {
            switch (icon)
            {
                case Icon.Information: return SystemIcons.Information.ToBitmap();
                case Icon.Warning: return SystemIcons.Warning.ToBitmap();
                case Icon.Error: return SystemIcons.Error.ToBitmap();
                case Icon.Question: return SystemIcons.Question.ToBitmap();
                default: return null;
            }
        }
    }
}
