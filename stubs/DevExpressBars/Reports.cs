// Stand-in for DevExpress.XtraReports.UI, DevExpress.XtraPrinting and DevExpress.Drawing (DevExpress
// reporting), which can't be had here: a plain renderer that lays the report's bands out as lines of
// text, one detail line per data row through the labels' bindings; it previews them in a window and
// prints them, and prints nothing where no printer is set up.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Drawing;
using DevExpress.Drawing.Printing;
using DevExpress.Utils;
using DevExpress.XtraPrinting;

namespace DevExpress.Drawing
{
    [Flags] public enum DXFontStyle { Regular = 0, Bold = 1, Italic = 2, Underline = 4, Strikeout = 8 }

    public class DXFont
    {
        public DXFont(string name, float size, DXFontStyle style = DXFontStyle.Regular) { Name = name; Size = size; Style = style; }
        public string Name { get; }
        public float Size { get; }
        public DXFontStyle Style { get; }
    }

    public class DXMargins
    {
        public DXMargins(float left, float right, float top, float bottom) { Left = left; Right = right; Top = top; Bottom = bottom; }
        public float Left { get; set; }
        public float Right { get; set; }
        public float Top { get; set; }
        public float Bottom { get; set; }
    }
}

namespace DevExpress.Drawing.Printing
{
    public enum DXPaperKind { Custom = 0, Letter = 1, Legal = 5, A4 = 9 }
}

namespace DevExpress.XtraPrinting
{
    public enum TextAlignment { TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }
    public enum ImageSizeMode { Normal, StretchImage, AutoSize, ZoomImage, Squeeze, Tile }

    public struct PaddingInfo
    {
        public PaddingInfo(int left, int right, int top, int bottom, float dpi) { Left = left; Right = right; Top = top; Bottom = bottom; Dpi = dpi; }
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
        public float Dpi { get; set; }
    }

    public class PrintTool
    {
        protected IList<string> Lines = new List<string>();

        public void ShowPreview()
        {
            var box = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, WordWrap = false, Dock = DockStyle.Fill,
                Font = new Font(FontFamily.GenericMonospace, 9), Lines = Lines.ToArray() };
            var form = new Form { Text = "Vista previa", Width = 900, Height = 700 };
            form.Controls.Add(box);
            form.Show();
        }

        public bool? PrintDialog()
        {
            if (!XtraPdfViewer.PdfViewer.PrinterInstalled()) return null;
            using (var doc = NewDocument())
            using (var dlg = new System.Windows.Forms.PrintDialog { Document = doc })
            {
                if (dlg.ShowDialog() != DialogResult.OK) return false;
                doc.Print();
                return true;
            }
        }

        public void Print()
        {
            if (!XtraPdfViewer.PdfViewer.PrinterInstalled()) return;
            using (var doc = NewDocument()) doc.Print();
        }

        PrintDocument NewDocument()
        {
            // The report's paper kind, page size and margins are not passed to this document, so
            // pages use the printer's defaults, where DevExpress prints with the report's own page
            // setup.
            var doc = new PrintDocument();
            int next = 0;
            doc.PrintPage += (s, e) =>
            {
                // Every line is drawn in one monospaced 9-point font, ignoring the controls'
                // fonts, colours and alignment, which DevExpress applies.
                using (var font = new Font(FontFamily.GenericMonospace, 9))
                {
                    float y = e.MarginBounds.Top;
                    while (next < Lines.Count && y + font.Height <= e.MarginBounds.Bottom)
                    {
                        e.Graphics.DrawString(Lines[next++], font, Brushes.Black, e.MarginBounds.Left, y);
                        y += font.Height;
                    }
                }
                e.HasMorePages = next < Lines.Count;
            };
            return doc;
        }
    }
}

namespace DevExpress.XtraPrinting.Drawing
{
    public class ImageSource
    {
        public ImageSource(string kind, string data) { Kind = kind; Data = data; }
        public string Kind { get; }
        public string Data { get; }
    }
}

namespace DevExpress.XtraReports.UI
{
    public enum ReportUnit { HundredthsOfAnInch, TenthsOfAMillimeter, Pixels }

    public class ExpressionBinding
    {
        public ExpressionBinding(string eventName, string propertyName, string expression) { EventName = eventName; PropertyName = propertyName; Expression = expression; }
        public string EventName { get; }
        public string PropertyName { get; }
        public string Expression { get; }
    }

    public class XRBinding
    {
        public string PropertyName, DataMember, FormatString;
        public object DataSource;
    }

    public class XRBindingCollection : List<XRBinding>
    {
        public void Add(string propertyName, object dataSource, string dataMember) => Add(propertyName, dataSource, dataMember, null);
        public void Add(string propertyName, object dataSource, string dataMember, string formatString) =>
            Add(new XRBinding { PropertyName = propertyName, DataSource = dataSource, DataMember = dataMember, FormatString = formatString });
    }

    public class StylePriority
    {
        public bool UseFont { get; set; } = true;
        public bool UseForeColor { get; set; } = true;
        public bool UseBackColor { get; set; } = true;
        public bool UseTextAlignment { get; set; } = true;
    }

    public class XRControl : Component, ISupportInitialize
    {
        public string Name { get; set; }
        public virtual string Text { get; set; } = "";
        public float Dpi { get; set; } = 100;
        public DXFont Font { get; set; }
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; }
        public PointFloat LocationFloat { get; set; }
        public SizeF SizeF { get; set; }
        public PaddingInfo Padding { get; set; }
        public TextAlignment TextAlignment { get; set; }
        public bool CanGrow { get; set; } = true;
        public bool Multiline { get; set; }
        public StylePriority StylePriority { get; } = new StylePriority();
        public XRBindingCollection DataBindings { get; } = new XRBindingCollection();
        public List<ExpressionBinding> ExpressionBindings { get; } = new List<ExpressionBinding>();
        public List<XRControl> Controls { get; } = new List<XRControl>();
        public void BeginInit() { }
        public void EndInit() { }

        internal string TextFor(DataRow row)
        {
            var binding = DataBindings.FirstOrDefault(b => b.PropertyName == "Text");
            // An expression binding is read only as a bare column name, so [Total] gives the Total
            // column, while DevExpress evaluates full expressions.
            var column = binding?.DataMember?.Split('.').Last()
                ?? ExpressionBindings.FirstOrDefault(b => b.PropertyName == "Text")?.Expression.Trim('[', ']');
            if (row == null || column == null) return Text;
            if (!row.Table.Columns.Contains(column)) return "";
            var value = row[column];
            return string.IsNullOrEmpty(binding?.FormatString) ? Convert.ToString(value) : string.Format(binding.FormatString, value);
        }
    }

    public class XRLabel : XRControl { }
    public class XRLine : XRControl { }
    public class XRPictureBox : XRControl
    {
        public XtraPrinting.Drawing.ImageSource ImageSource { get; set; }
        public ImageSizeMode Sizing { get; set; }
    }
    public class XRRichText : XRControl
    {
        public string SerializableRtfString { get; set; }
        public override string Text
        {
            get
            {
                if (!string.IsNullOrEmpty(base.Text) || string.IsNullOrEmpty(SerializableRtfString)) return base.Text;
                try { using (var box = new RichTextBox { Rtf = SerializableRtfString }) return box.Text; }
                catch (Exception) { return ""; }
            }
            set => base.Text = value;
        }
    }

    public class Band : XRControl
    {
        public float HeightF { get; set; }
    }
    public class TopMarginBand : Band { }
    public class PageHeaderBand : Band { }
    public class DetailBand : Band { }
    public class BottomMarginBand : Band { }

    public class XtraReport : Band
    {
        public List<Band> Bands { get; } = new List<Band>();
        public List<IComponent> ComponentStorage { get; } = new List<IComponent>();
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public DXMargins Margins { get; set; }
        public int PageHeight { get; set; }
        public int PageWidth { get; set; }
        public DXPaperKind PaperKind { get; set; }
        public ReportUnit ReportUnit { get; set; }
        public float SnapGridSize { get; set; }
        public string Version { get; set; }
        public List<string> DocumentLines { get; } = new List<string>();

        public void CreateDocument()
        {
            DocumentLines.Clear();
            var order = new[] { typeof(TopMarginBand), typeof(PageHeaderBand), typeof(DetailBand), typeof(BottomMarginBand) };
            // Lines and pictures are left out here, though DevExpress draws them; controls are
            // grouped by whole Y value into one text line, newlines become spaces instead of
            // growing the label, and each label is padded to Width / Dpi * 12 characters, so a
            // 250-wide label at Dpi 100 takes 30.
            foreach (var band in Bands.OrderBy(b => Array.IndexOf(order, b.GetType())))
                foreach (var row in band is DetailBand ? Rows() : new DataRow[] { null })
                    foreach (var line in band.Controls.Where(c => !(c is XRLine || c is XRPictureBox)).GroupBy(c => (int)c.LocationFloat.Y).OrderBy(g => g.Key))
                        DocumentLines.Add(string.Join(" ", line.OrderBy(c => c.LocationFloat.X)
                            .Select(c => (c.TextFor(row) ?? "").Replace("\n", " ").PadRight((int)(c.SizeF.Width / c.Dpi * 12)))).TrimEnd());
        }

        IEnumerable<DataRow> Rows()
        {
            var source = DataSource is DataSet set ? (string.IsNullOrEmpty(DataMember) ? set.Tables[0] : set.Tables[DataMember]) : DataSource;
            if (source is DataTable table) return table.Rows.Cast<DataRow>();
            if (source is DataView view) return view.Cast<DataRowView>().Select(v => v.Row);
            // A list of anything but DataRowView items gives no detail lines here, while
            // DevExpress binds to the properties of any objects in the list.
            if (source is IEnumerable list) return list.OfType<DataRowView>().Select(v => v.Row);
            return new DataRow[] { null };
        }
    }

    public class ReportPrintTool : PrintTool
    {
        public ReportPrintTool(XtraReport report) : this(report, true) { }
        public ReportPrintTool(XtraReport report, bool createDocument)
        {
            if (createDocument || report.DocumentLines.Count == 0) report.CreateDocument();
            Lines = report.DocumentLines;
        }
    }
}
