// Stand-in for DevExpress.XtraBars (DevExpress WinForms bar manager), which can't be had here:
// bars are WinForms ToolStrips laid in the bar dock controls; items are clickable and fire ItemClick.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }
    [Flags] public enum BarCanDockStyle { None = 0, Floating = 1, Left = 2, Top = 4, Right = 8, Bottom = 16, Standalone = 32, All = 63 }
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
    public enum BarButtonStyle { Default, Check, DropDown, CheckDropDown }

    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item) { Item = item; }
        public BarItem Item { get; }
    }

    public class BarShortcut
    {
        public BarShortcut(Keys key) { Key = key; }
        public Keys Key { get; }
    }

    public class AppearanceOptions
    {
        public bool UseBackColor { get; set; }
        public bool UseForeColor { get; set; }
        public bool UseFont { get; set; }
        public bool UseBorderColor { get; set; }
    }

    public class BarItemAppearance
    {
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public Font Font { get; set; }
        public AppearanceOptions Options { get; } = new AppearanceOptions();
    }

    public class BarItemAppearances
    {
        public BarItemAppearance Normal { get; } = new BarItemAppearance();
        public BarItemAppearance Hovered { get; } = new BarItemAppearance();
        public BarItemAppearance Pressed { get; } = new BarItemAppearance();
        public BarItemAppearance Disabled { get; } = new BarItemAppearance();
    }

    public class LinkPersistInfo
    {
        public LinkPersistInfo(BarItem item) : this(item, false) { }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        public BarItem Item { get; }
        public bool BeginGroup { get; }
    }

    public class BarItem : Component
    {
        readonly List<ToolStripItem> shown = new List<ToolStripItem>();
        string caption = "";
        bool enabled = true;

        public event ItemClickEventHandler ItemClick;
        public string Name { get; set; }
        public int Id { get; set; }
        /// <summary>
        /// The shortcut is only stored and never bound to a key, so pressing it fires no ItemClick,
        /// unlike DevExpress.
        /// </summary>
        public BarShortcut ItemShortcut { get; set; }
        /// <summary>
        /// Only Normal is read when a strip item is built; Hovered, Pressed and Disabled have no
        /// effect, where DevExpress paints each state from its own appearance.
        /// </summary>
        public BarItemAppearances ItemAppearance { get; } = new BarItemAppearances();
        public BarItemAppearances ItemInMenuAppearance { get; } = new BarItemAppearances();
        /// <summary>
        /// PaintStyle is stored but never read, so items always show their caption text, unlike
        /// DevExpress, which uses it to choose between caption and glyph.
        /// </summary>
        public BarItemPaintStyle PaintStyle { get; set; }
        public object Tag { get; set; }

        public string Caption
        {
            get => caption;
            set { caption = value ?? ""; foreach (var s in shown) s.Text = caption; }
        }

        public bool Enabled
        {
            get => enabled;
            set { enabled = value; foreach (var s in shown) s.Enabled = value; }
        }

        public void PerformClick()
        {
            if (enabled) OnClick();
        }

        protected virtual void OnClick() => ItemClick?.Invoke(this, new ItemClickEventArgs(this));

        internal ToolStripItem CreateStripItem(bool inMenu)
        {
            var s = NewStripItem(inMenu);
            s.Text = caption;
            s.Name = Name;
            s.Enabled = enabled;
            var look = (inMenu ? ItemInMenuAppearance : ItemAppearance).Normal;
            if (look.Options.UseBackColor && !look.BackColor.IsEmpty) s.BackColor = look.BackColor;
            if (look.Options.UseForeColor && !look.ForeColor.IsEmpty) s.ForeColor = look.ForeColor;
            if (look.Options.UseFont && look.Font != null) s.Font = look.Font;
            shown.Add(s);
            return s;
        }

        protected virtual ToolStripItem NewStripItem(bool inMenu)
        {
            ToolStripItem s = inMenu ? new ToolStripMenuItem() : (ToolStripItem)new ToolStripButton();
            s.Click += (o, e) => PerformClick();
            return s;
        }
    }

    public class BarButtonItem : BarItem
    {
        /// <summary>
        /// ButtonStyle is stored but never read, so Check and DropDown buttons act as plain
        /// buttons, unlike DevExpress.
        /// </summary>
        public BarButtonStyle ButtonStyle { get; set; }
    }

    public class BarSubItem : BarItem
    {
        public List<LinkPersistInfo> LinksPersistInfo { get; } = new List<LinkPersistInfo>();

        protected override ToolStripItem NewStripItem(bool inMenu)
        {
            ToolStripDropDownItem s = inMenu ? new ToolStripMenuItem() : (ToolStripDropDownItem)new ToolStripDropDownButton();
            foreach (var link in LinksPersistInfo)
            {
                if (link.BeginGroup && s.DropDownItems.Count > 0) s.DropDownItems.Add(new ToolStripSeparator());
                s.DropDownItems.Add(link.Item.CreateStripItem(true));
            }
            return s;
        }
    }

    public class BarEditItem : BarItem
    {
        object editValue;
        public object Edit { get; set; }
        public object EditValue
        {
            get => editValue;
            // Setting EditValue also overwrites Caption, and Edit is never used: the item shows
            // the value as a label rather than hosting an in-place editor as DevExpress does.
            set { editValue = value; Caption = Convert.ToString(value); }
        }

        protected override ToolStripItem NewStripItem(bool inMenu) => new ToolStripLabel();
    }

    /// <summary>
    /// The skin list is not filled in, so the item holds only the links it is given, unlike
    /// DevExpress, which lists the skins by itself.
    /// </summary>
    public class SkinBarSubItem : BarSubItem { }

    public class SkinPaletteDropDownButtonItem : BarButtonItem { }

    public class OptionsBar
    {
        public bool MultiLine { get; set; }
        public bool UseWholeRow { get; set; }
        public bool AllowQuickCustomization { get; set; } = true;
        public bool DrawDragBorder { get; set; } = true;
    }

    public class Bar
    {
        public string BarName { get; set; }
        public string Text { get; set; }
        public int DockCol { get; set; }
        public int DockRow { get; set; }
        public int Offset { get; set; }
        public BarDockStyle DockStyle { get; set; } = BarDockStyle.Top;
        /// <summary>
        /// CanDockStyle, Offset and FloatLocation are stored but never read; bars cannot be dragged
        /// or floated, unlike in DevExpress.
        /// </summary>
        public BarCanDockStyle CanDockStyle { get; set; } = BarCanDockStyle.All;
        public Point FloatLocation { get; set; }
        public OptionsBar OptionsBar { get; } = new OptionsBar();
        public List<LinkPersistInfo> LinksPersistInfo { get; } = new List<LinkPersistInfo>();

        internal virtual ToolStrip CreateStrip()
        {
            var strip = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, Text = Text, CanOverflow = !OptionsBar.MultiLine };
            if (OptionsBar.MultiLine) strip.LayoutStyle = ToolStripLayoutStyle.Flow;
            foreach (var link in LinksPersistInfo)
            {
                if (link.BeginGroup && strip.Items.Count > 0) strip.Items.Add(new ToolStripSeparator());
                strip.Items.Add(link.Item.CreateStripItem(false));
            }
            return strip;
        }
    }

    public class BarManager : Component, ISupportInitialize
    {
        public BarManager() { }
        public BarManager(IContainer container) { container?.Add(this); }

        public List<Bar> Bars { get; } = new List<Bar>();
        public List<BarDockControl> DockControls { get; } = new List<BarDockControl>();
        public List<BarItem> Items { get; } = new List<BarItem>();
        public List<object> RepositoryItems { get; } = new List<object>();
        public Control Form { get; set; }
        public Bar MainMenu { get; set; }
        public int MaxItemId { get; set; }

        public void BeginInit() { }

        public void EndInit()
        {
            // Only bars whose DockStyle matches a dock control's Dock are shown, so bars docked
            // None or Standalone never appear, where DevExpress floats them.
            foreach (var dock in DockControls)
                dock.Fill(Bars.Where(b => b.DockStyle.ToString() == dock.Dock.ToString()).OrderBy(b => b.DockRow).ThenBy(b => b.DockCol));
        }
    }

    public class BarDockControl : Panel
    {
        public BarManager Manager { get; set; }

        internal void Fill(IEnumerable<Bar> bars)
        {
            Controls.Clear();
            int height = 0;
            foreach (var bar in bars.Reverse())
            {
                var strip = bar.CreateStrip();
                strip.Dock = DockStyle.Top;
                Controls.Add(strip);
                height += strip.PreferredSize.Height;
            }
            if (Dock == DockStyle.Top || Dock == DockStyle.Bottom) Height = height;
        }
    }
}
