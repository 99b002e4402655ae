// Stand-in for Aspose.Words, which can't be had here: a document opened from a file path.
namespace Aspose.Words
{
    public class Document
    {
        public Document(string fileName) { FileName = fileName; }
        public string FileName { get; }
    }
}
