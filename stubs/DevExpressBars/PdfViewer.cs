// Stand-in for DevExpress.XtraPdfViewer (DevExpress WinForms PDF viewer), which can't be had here:
// a plain renderer that keeps the PDF's bytes and shows each page simply (its JPEG images and its
// text strings, read with iTextSharp); printing prints those pages and prints nothing where no printer is set up.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using iTextSharp.text.pdf;
using DevExpress.XtraBars;

namespace DevExpress.XtraPdfViewer
{
    public enum PdfZoomMode { Custom, ActualSize, PageLevel, FitToWidth, FitToVisible }
    public enum PdfNavigationPaneVisibility { Default, Hidden, Visible, Collapsed, Expanded }
    public enum PdfNavigationPanePageVisibility { Default, None, All, Outlines, Thumbnails, Attachments }

    public class PdfViewer : UserControl
    {
        readonly Panel area = new Panel { Dock = DockStyle.Fill, AutoScroll = true, BackColor = Color.Gray };
        readonly PictureBox page = new PictureBox { SizeMode = PictureBoxSizeMode.Zoom, BackColor = Color.White };
        readonly Label status = new Label { Dock = DockStyle.Bottom, Height = 18, TextAlign = ContentAlignment.MiddleCenter };
        readonly List<Bitmap> pages = new List<Bitmap>();
        PdfZoomMode zoomMode = PdfZoomMode.FitToVisible;
        float zoomFactor = 100;
        int current;

        public PdfViewer()
        {
            area.Controls.Add(page);
            Controls.Add(area);
            Controls.Add(status);
            area.Resize += (s, e) => ShowPage();
        }

        public event EventHandler CurrentPageChanged;
        public byte[] DocumentBytes { get; private set; }
        public string DocumentFilePath { get; private set; }
        public bool ShowPrintStatusDialog { get; set; } = true;
        public object MenuManager { get; set; }
        /// <summary>
        /// Both settings are only stored; no navigation pane is shown here, unlike DevExpress,
        /// which shows one beside the pages.
        /// </summary>
        public PdfNavigationPaneVisibility NavigationPaneInitialVisibility { get; set; }
        public PdfNavigationPanePageVisibility NavigationPanePageVisibility { get; set; }
        public int PageCount => pages.Count;
        public int CurrentPageNumber
        {
            get => pages.Count == 0 ? 0 : current + 1;
            set { if (pages.Count > 0) { current = Math.Max(0, Math.Min(pages.Count - 1, value - 1)); ShowPage(); } }
        }
        public PdfZoomMode ZoomMode { get => zoomMode; set { zoomMode = value; ShowPage(); } }
        public float ZoomFactor { get => zoomFactor; set { zoomFactor = value; zoomMode = PdfZoomMode.Custom; ShowPage(); } }

        public void LoadDocument(string path)
        {
            var bytes = File.ReadAllBytes(path);
            Read(bytes);
            DocumentFilePath = path;
        }

        /// <summary>Reads the document from the stream's current position on.</summary>
        public void LoadDocument(Stream stream)
        {
            var copy = new MemoryStream();
            stream.CopyTo(copy);
            Read(copy.ToArray());
            DocumentFilePath = null;
        }

        public void CloseDocument()
        {
            pages.ForEach(p => p.Dispose());
            pages.Clear();
            DocumentBytes = null;
            DocumentFilePath = null;
            current = 0;
            ShowPage();
        }

        /// <summary>
        /// Does nothing here; DevExpress clears the viewer's text selection.
        /// </summary>
        public void ClearSelection() { }

        public void Print()
        {
            if (pages.Count == 0 || !PrinterInstalled()) return;
            using (var doc = new PrintDocument())
            {
                int next = 0;
                if (!ShowPrintStatusDialog) doc.PrintController = new StandardPrintController();
                doc.PrintPage += (s, e) =>
                {
                    e.Graphics.DrawImage(pages[next], e.MarginBounds);
                    e.HasMorePages = ++next < pages.Count;
                };
                doc.Print();
            }
        }

        internal static bool PrinterInstalled()
        {
            try { return PrinterSettings.InstalledPrinters.Count > 0; }
            catch (Exception) { return false; }
        }

        internal void SaveAs()
        {
            if (DocumentBytes == null) return;
            using (var dlg = new SaveFileDialog { Filter = "PDF (*.pdf)|*.pdf" })
                if (dlg.ShowDialog(this) == DialogResult.OK) File.WriteAllBytes(dlg.FileName, DocumentBytes);
        }

        internal void Open()
        {
            using (var dlg = new OpenFileDialog { Filter = "PDF (*.pdf)|*.pdf" })
                if (dlg.ShowDialog(this) == DialogResult.OK) LoadDocument(dlg.FileName);
        }

        void Read(byte[] bytes)
        {
            CloseDocument();
            DocumentBytes = bytes;
            var reader = new PdfReader(bytes);
            for (int i = 1; i <= reader.NumberOfPages; i++) pages.Add(Render(reader, i));
            reader.Close();
            ShowPage();
        }

        static Bitmap Render(PdfReader reader, int number)
        {
            var size = reader.GetPageSizeWithRotation(number);
            var bmp = new Bitmap(Math.Max(1, (int)size.Width), Math.Max(1, (int)size.Height));
            using (var g = Graphics.FromImage(bmp))
            {
                g.Clear(Color.White);
                var xobjects = reader.GetPageN(number).GetAsDict(PdfName.Resources)?.GetAsDict(PdfName.Xobject);
                if (xobjects != null)
                    foreach (PdfName key in xobjects.Keys)
                        if (PdfReader.GetPdfObject(xobjects.Get(key)) is PrStream s && PdfName.Image.Equals(s.Get(PdfName.Subtype))
                            && PdfName.Dctdecode.Equals(s.Get(PdfName.Filter)))
                            using (var img = Image.FromStream(new MemoryStream(PdfReader.GetStreamBytesRaw(s))))
                                g.DrawImage(img, 0, 0, bmp.Width, bmp.Height);
                var text = Encoding.GetEncoding(28591).GetString(reader.GetPageContent(number));
                float y = 10;
                using (var font = new Font(FontFamily.GenericSansSerif, 9))
                    foreach (Match m in Regex.Matches(text, @"\(((?:\\.|[^\\)])*)\)\s*'?(?:Tj|')?"))
                    {
                        g.DrawString(Regex.Replace(m.Groups[1].Value, @"\\(.)", "$1"), font, Brushes.Black, 10, y);
                        y += font.Height;
                    }
            }
            return bmp;
        }

        void ShowPage()
        {
            page.Image = pages.Count == 0 ? null : pages[current];
            status.Text = pages.Count == 0 ? "" : $"{current + 1} / {pages.Count}";
            // Raised on every redraw here, including resizes, zoom changes and loading, not only
            // when the current page changes as in DevExpress.
            CurrentPageChanged?.Invoke(this, EventArgs.Empty);
            if (page.Image == null || zoomMode == PdfZoomMode.FitToVisible || zoomMode == PdfZoomMode.PageLevel)
            {
                page.Location = Point.Empty;
                page.Size = area.ClientSize;
                return;
            }
            float scale = zoomMode == PdfZoomMode.FitToWidth ? (float)area.ClientSize.Width / page.Image.Width
                : zoomMode == PdfZoomMode.ActualSize ? 1 : zoomFactor / 100;
            page.Size = new Size((int)(page.Image.Width * scale), (int)(page.Image.Height * scale));
        }
    }
}

namespace DevExpress.XtraPdfViewer.Bars
{
    public class PdfBarItem : BarButtonItem
    {
        internal PdfViewer Viewer;
        /// <summary>
        /// Empty here, so items that don't override it, such as find, highlight, strikethrough,
        /// underline and form data import or export, do nothing when clicked, while in DevExpress
        /// each runs its viewer command.
        /// </summary>
        protected virtual void Run(PdfViewer viewer) { }
        protected override void OnClick()
        {
            base.OnClick();
            if (Viewer != null) Run(Viewer);
        }
    }

    public class PdfFileOpenBarItem : PdfBarItem { public PdfFileOpenBarItem() { Caption = "Abrir"; } protected override void Run(PdfViewer v) => v.Open(); }
    public class PdfFileSaveAsBarItem : PdfBarItem { public PdfFileSaveAsBarItem() { Caption = "Guardar como"; } protected override void Run(PdfViewer v) => v.SaveAs(); }
    public class PdfFilePrintBarItem : PdfBarItem { public PdfFilePrintBarItem() { Caption = "Imprimir"; } protected override void Run(PdfViewer v) => v.Print(); }
    public class PdfFindTextBarItem : PdfBarItem { public PdfFindTextBarItem() { Caption = "Buscar"; } }
    public class PdfPreviousPageBarItem : PdfBarItem { public PdfPreviousPageBarItem() { Caption = "<"; } protected override void Run(PdfViewer v) => v.CurrentPageNumber--; }
    public class PdfNextPageBarItem : PdfBarItem { public PdfNextPageBarItem() { Caption = ">"; } protected override void Run(PdfViewer v) => v.CurrentPageNumber++; }
    public class PdfZoomOutBarItem : PdfBarItem { public PdfZoomOutBarItem() { Caption = "-"; } protected override void Run(PdfViewer v) => v.ZoomFactor = Math.Max(10, v.ZoomFactor / 1.25f); }
    public class PdfZoomInBarItem : PdfBarItem { public PdfZoomInBarItem() { Caption = "+"; } protected override void Run(PdfViewer v) => v.ZoomFactor = Math.Min(500, v.ZoomFactor * 1.25f); }
    public class PdfZoomCheckItem : PdfBarItem
    {
        readonly float factor;
        /// <summary>
        /// No checked state is kept here, whereas DevExpress checks the zoom item that matches the
        /// viewer's current zoom.
        /// </summary>
        protected PdfZoomCheckItem(float factor) { this.factor = factor; Caption = factor + "%"; }
        protected override void Run(PdfViewer v) => v.ZoomFactor = factor;
    }
    public class PdfZoom10CheckItem : PdfZoomCheckItem { public PdfZoom10CheckItem() : base(10) { } }
    public class PdfZoom25CheckItem : PdfZoomCheckItem { public PdfZoom25CheckItem() : base(25) { } }
    public class PdfZoom50CheckItem : PdfZoomCheckItem { public PdfZoom50CheckItem() : base(50) { } }
    public class PdfZoom75CheckItem : PdfZoomCheckItem { public PdfZoom75CheckItem() : base(75) { } }
    public class PdfZoom100CheckItem : PdfZoomCheckItem { public PdfZoom100CheckItem() : base(100) { } }
    public class PdfZoom125CheckItem : PdfZoomCheckItem { public PdfZoom125CheckItem() : base(125) { } }
    public class PdfZoom150CheckItem : PdfZoomCheckItem { public PdfZoom150CheckItem() : base(150) { } }
    public class PdfZoom200CheckItem : PdfZoomCheckItem { public PdfZoom200CheckItem() : base(200) { } }
    public class PdfZoom400CheckItem : PdfZoomCheckItem { public PdfZoom400CheckItem() : base(400) { } }
    public class PdfZoom500CheckItem : PdfZoomCheckItem { public PdfZoom500CheckItem() : base(500) { } }
    public class PdfZoomModeCheckItem : PdfBarItem
    {
        readonly PdfZoomMode mode;
        protected PdfZoomModeCheckItem(PdfZoomMode mode, string caption) { this.mode = mode; Caption = caption; }
        protected override void Run(PdfViewer v) => v.ZoomMode = mode;
    }
    public class PdfSetActualSizeZoomModeCheckItem : PdfZoomModeCheckItem { public PdfSetActualSizeZoomModeCheckItem() : base(PdfZoomMode.ActualSize, "Tamaño real") { } }
    public class PdfSetPageLevelZoomModeCheckItem : PdfZoomModeCheckItem { public PdfSetPageLevelZoomModeCheckItem() : base(PdfZoomMode.PageLevel, "Página completa") { } }
    public class PdfSetFitWidthZoomModeCheckItem : PdfZoomModeCheckItem { public PdfSetFitWidthZoomModeCheckItem() : base(PdfZoomMode.FitToWidth, "Ajustar al ancho") { } }
    public class PdfSetFitVisibleZoomModeCheckItem : PdfZoomModeCheckItem { public PdfSetFitVisibleZoomModeCheckItem() : base(PdfZoomMode.FitToVisible, "Ajustar a lo visible") { } }
    public class PdfTextHighlightBarItem : PdfBarItem { public PdfTextHighlightBarItem() { Caption = "Resaltar"; } }
    public class PdfTextStrikethroughBarItem : PdfBarItem { public PdfTextStrikethroughBarItem() { Caption = "Tachar"; } }
    public class PdfTextUnderlineBarItem : PdfBarItem { public PdfTextUnderlineBarItem() { Caption = "Subrayar"; } }
    public class PdfImportFormDataBarItem : PdfBarItem { public PdfImportFormDataBarItem() { Caption = "Importar"; } }
    public class PdfExportFormDataBarItem : PdfBarItem { public PdfExportFormDataBarItem() { Caption = "Exportar"; } }
    public class PdfSetPageNumberBarItem : BarEditItem
    {
        PdfViewer viewer;
        internal void Attach(PdfViewer v)
        {
            if (viewer != null || v == null) return;
            viewer = v;
            v.CurrentPageChanged += (s, e) =>
            {
                EditValue = v.CurrentPageNumber;
                Caption = v.PageCount == 0 ? "0" : $"{v.CurrentPageNumber} de {v.PageCount}";
                Enabled = v.PageCount > 0;
            };
        }
    }
    public class PdfExactZoomListBarSubItem : BarSubItem { public PdfExactZoomListBarSubItem() { Caption = "Zoom"; } }

    public class PdfCommandBar : Bar
    {
        public PdfViewer Control { get; set; }
        internal override ToolStrip CreateStrip()
        {
            if (Control != null)
                foreach (var link in LinksPersistInfo)
                {
                    if (link.Item is PdfBarItem item && item.Viewer == null) item.Viewer = Control;
                    (link.Item as PdfSetPageNumberBarItem)?.Attach(Control);
                    if (link.Item is BarSubItem sub)
                        foreach (var inner in sub.LinksPersistInfo)
                            if (inner.Item is PdfBarItem i2 && i2.Viewer == null) i2.Viewer = Control;
                }
            return base.CreateStrip();
        }
    }

    public class PdfCommentBar : PdfCommandBar { }

    public class PdfBarController : Component, ISupportInitialize
    {
        public PdfBarController() { }
        public PdfBarController(IContainer container) { container?.Add(this); }
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        public PdfViewer Control { get; set; }
        public void BeginInit() { }
        public void EndInit()
        {
            foreach (var item in BarItems)
                if (item is PdfBarItem p) p.Viewer = Control;
                else (item as PdfSetPageNumberBarItem)?.Attach(Control);
        }
    }
}
