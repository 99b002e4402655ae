// Stand-in for VintaSoft TWAIN (Vintasoft.Twain), which can't be had here: a device stand-in whose
// source "acquires" generated pages from its feeder, raising ImageAcquired for each page and then
// ScanCompleted; SaveImage writes a page where asked (a PDF, made with iTextSharp, for a .pdf path).
// The licence call refuses every key.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using iTextSharp.text.pdf;

namespace Vintasoft.Twain
{
    public enum UnitOfMeasure { Inches, Centimeters, Picas, Points, Twips, Pixels, Millimeters }
    public enum PixelType { BW, Gray, RGB }

    public class TwainException : Exception
    {
        public TwainException(string message) : base(message) { }
    }

    public class TwainGlobalSettings
    {
        public void Register(string user, string email, string registrationCode) =>
            throw new TwainException("The registration data is not valid.");
    }

    public class VSTwain
    {
        readonly List<Bitmap> buffer = new List<Bitmap>();
        bool started, open;

        public event EventHandler ImageAcquired;
        public event EventHandler ScanCompleted;

        public bool IsTwain2Compatible { get; set; }
        /// <summary>
        /// ShowUI is stored but never read; no device dialog opens, where a TWAIN source shows its
        /// own interface when asked.
        /// </summary>
        public bool ShowUI { get; set; }
        public bool DisableAfterAcquire { get; set; }
        public int MaxImages { get; set; } = 1;
        public bool AutoCleanBuffer { get; set; }
        public bool PdfMultiPage { get; set; }
        public bool PdfACompatible { get; set; }
        public UnitOfMeasure UnitOfMeasure { get; set; }
        public PixelType PixelType { get; set; } = PixelType.RGB;
        public float Resolution { get; set; } = 100;
        public bool DuplexEnabled { get; set; }
        public bool FeederPresent => open;
        public bool FeederEnabled { get; set; }
        public bool AutoFeed { get; set; }
        public bool FeederLoaded => open;
        public int XferCount { get; set; } = -1;
        const int SheetsInFeeder = 2;
        public int ErrorCode { get; private set; }
        public string ErrorString { get; private set; } = "";

        public void StartDevice() => started = true;

        /// <summary>
        /// No source-selection dialog opens: the call gives true once StartDevice has run and false
        /// before that.
        /// </summary>
        public bool SelectSource() => started;

        public void OpenDataSource()
        {
            if (!started) throw new TwainException("Device manager is not open.");
            open = true;
        }

        public void Acquire()
        {
            if (!open) throw new TwainException("Source is not open.");
            ErrorCode = 0;
            ErrorString = "";
            int pages = SheetsInFeeder * (DuplexEnabled ? 2 : 1);
            if (XferCount > 0) pages = Math.Min(pages, XferCount);
            for (int n = 1; n <= pages; n++)
            {
                if (AutoCleanBuffer && buffer.Count >= MaxImages) buffer.Clear();
                buffer.Add(Page(n));
                ImageAcquired?.Invoke(this, EventArgs.Empty);
            }
            ScanCompleted?.Invoke(this, EventArgs.Empty);
        }

        public Bitmap GetImage(int index) => new Bitmap(buffer[index]);

        public void SaveImage(int index, string path)
        {
            if (!path.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase))
            {
                buffer[index].Save(path, path.EndsWith(".png", StringComparison.OrdinalIgnoreCase) ? ImageFormat.Png
                    : path.EndsWith(".bmp", StringComparison.OrdinalIgnoreCase) ? ImageFormat.Bmp : ImageFormat.Jpeg);
                return;
            }
            var page = OnePagePdf(buffer[index]);
            File.WriteAllBytes(path, PdfMultiPage && File.Exists(path) && new FileInfo(path).Length > 0 ? Join(File.ReadAllBytes(path), page) : page);
        }

        Bitmap Page(int number)
        {
            float dpi = Resolution > 0 ? Resolution : 100;
            var bmp = new Bitmap((int)(8.27 * dpi), (int)(11.69 * dpi));
            bmp.SetResolution(dpi, dpi);
            using (var g = Graphics.FromImage(bmp))
            using (var font = new Font(FontFamily.GenericSansSerif, 14))
            {
                g.Clear(Color.White);
                // PixelType changes only the ink colour; the page is always a colour bitmap, where
                // a source set to BW or Gray delivers such images.
                var ink = PixelType == PixelType.RGB ? Brushes.DarkBlue : Brushes.Black;
                g.DrawString($"Documento escaneado - página {number}", font, ink, dpi, dpi);
                g.DrawString(DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss"), font, ink, dpi, dpi + font.Height * 2);
                g.DrawRectangle(Pens.Gray, dpi / 2, dpi / 2, bmp.Width - dpi, bmp.Height - dpi);
            }
            return bmp;
        }

        static byte[] OnePagePdf(Bitmap bmp)
        {
            var jpeg = new MemoryStream();
            bmp.Save(jpeg, ImageFormat.Jpeg);
            var image = iTextSharp.text.Image.GetInstance(jpeg.ToArray());
            var size = new iTextSharp.text.Rectangle(bmp.Width * 72f / bmp.HorizontalResolution, bmp.Height * 72f / bmp.VerticalResolution);
            image.ScaleAbsolute(size.Width, size.Height);
            image.SetAbsolutePosition(0, 0);
            var output = new MemoryStream();
            var doc = new iTextSharp.text.Document(size, 0, 0, 0, 0);
            PdfWriter.GetInstance(doc, output);
            doc.Open();
            doc.Add(image);
            doc.Close();
            return output.ToArray();
        }

        static byte[] Join(params byte[][] pdfs)
        {
            var output = new MemoryStream();
            var doc = new iTextSharp.text.Document();
            var copy = new PdfCopy(doc, output);
            doc.Open();
            foreach (var pdf in pdfs)
            {
                var reader = new PdfReader(pdf);
                for (int i = 1; i <= reader.NumberOfPages; i++) copy.AddPage(copy.GetImportedPage(reader, i));
                reader.Close();
            }
            doc.Close();
            return output.ToArray();
        }
    }
}
