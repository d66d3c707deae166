// Stand-in for pdftron's PDFNet: only what 004_subexe calls. The PDF work is handed on to PdfPig,
// which needs no start-up, so Initialize has nothing to do.
namespace pdftron
{
    public static class PDFNet
    {
        public static void Initialize(string license_key)
        {
        }
    }
}
