// Stand-in for pdftron's PDFDoc and Page: only what 004_subexe calls, handing the work on to PdfPig.
using System;
using UglyToad.PdfPig;

namespace pdftron.PDF
{
    public class PDFDoc : IDisposable
    {
        private readonly PdfDocument doc;

        // subexe passes the whole buffer (buf_size is buf.Length).
        public PDFDoc(byte[] buf, int buf_size)
        {
            doc = PdfDocument.Open(buf);
        }

        // PdfPig opens documents with an empty user password by itself.
        public bool InitSecurityHandler()
        {
            return true;
        }

        public int GetPageCount()
        {
            return doc.NumberOfPages;
        }

        // Pages are numbered from 1.
        public Page GetPage(int page_num)
        {
            return new Page(doc.GetPage(page_num));
        }

        public void Dispose()
        {
            doc.Dispose();
        }
    }

    public class Page
    {
        internal readonly UglyToad.PdfPig.Content.Page Content;

        internal Page(UglyToad.PdfPig.Content.Page content)
        {
            Content = content;
        }
    }
}
