// Stand-in for ABCpdf 10 (WebSupergoo.ABCpdf10), which can't be had here: the licence call refuses
// every key; a Doc reads and writes the PDF's bytes and size reduction passes the document through.
using System;
using System.IO;

namespace WebSupergoo.ABCpdf10
{
    public static class XSettings
    {
        public static bool InstallLicense(string license) => false;
    }

    public class Doc : IDisposable
    {
        internal byte[] Bytes;
        public void Read(string path) => Bytes = File.ReadAllBytes(path);
        public void Save(string path) => File.WriteAllBytes(path, Bytes ?? throw new InvalidOperationException("No document has been read."));
        public void Clear() => Bytes = null;
        public void Dispose() => Clear();
    }
}

namespace WebSupergoo.ABCpdf10.Operations
{
    public class ReduceSizeOperation : IDisposable
    {
        public ReduceSizeOperation(Doc doc) { Doc = doc; }
        public Doc Doc { get; }
        public bool CompressImages { get; set; }
        public int ColorImageDpi { get; set; }
        public bool CompressStreams { get; set; }
        public void Compact(bool inPlace) { }
        public void Dispose() { }
    }
}
