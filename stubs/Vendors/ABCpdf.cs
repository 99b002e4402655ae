// Stand-in for ABCpdf 10 (WebSupergoo.ABCpdf10), which can't be had here. As the library does
// unlicensed, it refuses to work: the licence call refuses every key, so no licence is ever
// installed, and making a Doc then throws LicenseException; nothing reads, shrinks or saves a PDF.
using System;
using System.ComponentModel;

namespace WebSupergoo.ABCpdf10
{
    public static class XSettings
    {
        public static bool InstallLicense(string license) => false;
    }

    public class Doc : IDisposable
    {
        public Doc() => throw new LicenseException(typeof(Doc), this, "ABCpdf: no valid licence is installed.");
        public void Read(string path) { }
        public void Save(string path) { }
        public void Clear() { }
        public void Dispose() { }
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
