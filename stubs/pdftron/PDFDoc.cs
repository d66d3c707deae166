// Stand-in for pdftron's PDFDoc and Page: only what 004_subexe calls, handing the work on to PdfPig.
using System;
using UglyToad.PdfPig;

namespace pdftron.PDF
{
    public class PDFDoc : IDisposable
    {
        private readonly PdfDocument doc;

        public PDFDoc(byte[] buf, int buf_size)
        {
            byte[] data = buf;
            if (buf_size != buf.Length)
            {
                data = new byte[buf_size];
                Array.Copy(buf, data, buf_size);
            }
            doc = PdfDocument.Open(data);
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

        // Pages are numbered from 1; a number outside the document gives null.
        public Page GetPage(int page_num)
        {
            if (page_num < 1 || page_num > doc.NumberOfPages)
                return null;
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
