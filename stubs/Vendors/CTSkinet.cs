// Stand-in for the CTSkinet skinned WinForms controls, which can't be had here: plain WinForms
// controls that keep the skin colours the designers set.
using System.Drawing;
using System.Windows.Forms;

namespace CTSkinet
{
    public class CTSkinetButton : Button
    {
        public CTSkinetButton() { SetStyle(ControlStyles.SupportsTransparentBackColor, true); }
        public Color MainColor { get => BackColor; set => BackColor = value; }
    }

    public class CTSkinetButtonRound : CTSkinetButton { }

    public class CTSkinetTextBox : TextBox
    {
        public CTSkinetTextBox() { SetStyle(ControlStyles.SupportsTransparentBackColor, true); }
        public Color MainColor { get => BackColor; set => BackColor = value; }
        /// <summary>
        /// BorderColor, PlaceHolder and PlaceHolderColor are only stored in this stub and nothing
        /// paints them, unlike the CTSkinet text box, which draws its border and its placeholder
        /// text.
        /// </summary>
        public Color BorderColor { get; set; }
        public string PlaceHolder { get; set; }
        public Color PlaceHolderColor { get; set; }
    }

    public class CTSkinetCheckBox : CheckBox
    {
        public enum SliderLocations { Left, Center, Right }
        public CTSkinetCheckBox() { SetStyle(ControlStyles.SupportsTransparentBackColor, true); }
        public Color MainColor { get; set; }
        public SliderLocations SliderLocation { get; set; }
    }

    public class CTSkinetCombo : ComboBox
    {
        public CTSkinetCombo() { SetStyle(ControlStyles.SupportsTransparentBackColor, true); }
        public Color ItemColor { get; set; } = SystemColors.Highlight;
        public int StartIndex { get; set; }
        // Mono's ComboBox hands its back colour on to an inner text box, which refuses Transparent.
        protected override void OnBackColorChanged(System.EventArgs e) { if (BackColor.A == 255) base.OnBackColorChanged(e); }

        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            bool selected = (e.State & DrawItemState.Selected) != 0;
            using (var back = new SolidBrush(selected ? ItemColor : SystemColors.Window))
                e.Graphics.FillRectangle(back, e.Bounds);
            if (e.Index >= 0)
                TextRenderer.DrawText(e.Graphics, GetItemText(Items[e.Index]), Font, e.Bounds, selected ? Color.White : ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
            base.OnDrawItem(e);
        }
    }

    public class CTSkinetProgressBar : ProgressBar
    {
        public Color MainColor { get; set; }
        public Color ProgressBarColor { get => ForeColor; set => ForeColor = value; }
        public int ValueMax { get => Maximum; set => Maximum = value; }
    }
}
