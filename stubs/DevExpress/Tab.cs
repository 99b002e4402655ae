// Stands in for DevExpress.XtraTab (DevExpress WinForms): tab pages over System.Windows.Forms.TabControl.
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace DevExpress.XtraTab
{
    public enum TabPageImagePosition { None, Near, Far, Center }

    public class XtraTabPage : TabPage
    {
        public ImageOptions ImageOptions { get; } = new ImageOptions();
    }

    public class XtraTabControl : TabControl, ISupportInitialize
    {
        /// <summary>
        /// Only stored here; DevExpress uses it to place tab header images.
        /// </summary>
        public TabPageImagePosition PageImagePosition { get; set; }
        public XtraTabPage SelectedTabPage { get => SelectedTab as XtraTabPage; set => SelectedTab = value; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
