// Stands in for DevExpress.Utils, DevExpress.LookAndFeel and DevExpress.Data (DevExpress WinForms):
// appearance and format settings kept as plain values, applied to the WinForms control they belong to.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
    public enum FormatType { None, Numeric, DateTime, Custom }
    public enum EditorShowMode { Default, MouseDown, MouseUp, Click, MouseDownFocused }
    public enum Locations { Default, Left, Top, Right, Bottom }
    public enum GroupStyle { Default, Light, Title, Card }

    public class FormatInfo
    {
        /// <summary>
        /// FormatType is not read here, so FormatString applies even under None, which makes
        /// DevExpress ignore the format string.
        /// </summary>
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; } = "";

        public string Format(object value)
        {
            if (value == null || value is DBNull) return "";
            if (string.IsNullOrEmpty(FormatString))
                return value is DateTime d && d.TimeOfDay == TimeSpan.Zero ? d.ToShortDateString() : value.ToString();
            string f = FormatString.Contains("{") ? FormatString : "{0:" + FormatString + "}";
            return string.Format(f, value);
        }
    }

    public class AppearanceOptions
    {
        public bool UseFont { get; set; }
        public bool UseForeColor { get; set; }
        public bool UseBackColor { get; set; }
        public bool UseBorderColor { get; set; }
        public bool UseTextOptions { get; set; }
    }

    /// <summary>Colours and font of a control part; those set on a control's own appearance go to the control.</summary>
    public class AppearanceObject
    {
        readonly Control owner;
        Font font; Color foreColor, backColor;

        public AppearanceObject() { }
        public AppearanceObject(Control owner) { this.owner = owner; }

        /// <summary>
        /// Setting Font, ForeColor or BackColor leaves these flags false here, whereas DevExpress
        /// turns the matching Use flag on when the value is assigned.
        /// </summary>
        public AppearanceOptions Options { get; } = new AppearanceOptions();
        public Color BorderColor { get; set; }
        public Font Font { get => font ?? owner?.Font; set { font = value; if (owner != null && value != null) owner.Font = value; } }
        public Color ForeColor { get => foreColor; set { foreColor = value; if (owner != null && !value.IsEmpty) owner.ForeColor = value; } }
        public Color BackColor { get => backColor; set { backColor = value; if (owner != null && !value.IsEmpty) owner.BackColor = value; } }
    }

}

namespace DevExpress.Utils.Behaviors
{
    public class BehaviorManager : Component, ISupportInitialize
    {
        public BehaviorManager() { }
        public BehaviorManager(IContainer container) { container?.Add(this); }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.Utils.Menu
{
    public class DXMenuItem
    {
    }
}

namespace DevExpress.LookAndFeel
{
    public static class DXSkinColors
    {
        /// <summary>
        /// Fixed colours here whatever the skin; DevExpress takes them from the active skin.
        /// </summary>
        public static class FillColors
        {
            public static Color Primary => Color.FromArgb(0, 114, 198);
            public static Color Success => Color.FromArgb(16, 124, 16);
            public static Color Warning => Color.FromArgb(255, 185, 0);
            public static Color Danger => Color.FromArgb(209, 52, 56);
        }
    }

}

namespace DevExpress.Data
{
    public class SelectionChangedEventArgs : EventArgs
    {
        public SelectionChangedEventArgs() { }
        public SelectionChangedEventArgs(CollectionChangeAction action, int controllerRow) { Action = action; ControllerRow = controllerRow; }
        public CollectionChangeAction Action { get; }
        public int ControllerRow { get; }
    }
    public delegate void SelectionChangedEventHandler(object sender, SelectionChangedEventArgs e);
}

namespace DevExpress.Data.Mask
{
    public class NumericMaskManager
    {
    }
}
