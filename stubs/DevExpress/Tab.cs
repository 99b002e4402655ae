// Stands in for DevExpress.XtraTab (DevExpress WinForms): tab pages over System.Windows.Forms.TabControl.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;

namespace DevExpress.XtraTab
{
    public enum TabPageImagePosition { None, Near, Far, Center }

    public class XtraTabPage : TabPage
    {
        bool pageVisible = true;
        public XtraTabPage() { Appearance = new AppearanceObject(this); ImageOptions = new ImageOptions(); }
        public AppearanceObject Appearance { get; }
        public ImageOptions ImageOptions { get; }
        public bool PageEnabled { get => Enabled; set => Enabled = value; }
        public bool PageVisible
        {
            get => pageVisible;
            set
            {
                pageVisible = value;
                owner?.ShowPage(this, value);
            }
        }
        XtraTabControl owner;
        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            if (Parent is XtraTabControl tc) owner = tc;
        }
        public string Tooltip { get; set; }
    }

    public class TabPageChangedEventArgs : EventArgs
    {
        public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page) { PrevPage = prevPage; Page = page; }
        public XtraTabPage PrevPage { get; }
        public XtraTabPage Page { get; }
    }
    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);

    public class XtraTabControl : TabControl, ISupportInitialize
    {
        XtraTabPage previous;
        public TabPageImagePosition PageImagePosition { get; set; }
        public AppearanceObject AppearancePage { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public event TabPageChangedEventHandler SelectedPageChanged;

        public XtraTabPage SelectedTabPage { get => SelectedTab as XtraTabPage; set => SelectedTab = value; }
        public int SelectedTabPageIndex { get => SelectedIndex; set => SelectedIndex = value; }

        internal void ShowPage(XtraTabPage page, bool visible)
        {
            if (!visible) TabPages.Remove(page);
            else if (!TabPages.Contains(page)) TabPages.Add(page);
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            var page = SelectedTabPage;
            SelectedPageChanged?.Invoke(this, new TabPageChangedEventArgs(previous, page));
            previous = page;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
