// Stand-in for CefSharp's WinForms browser control: a plain control with no browser engine.
// It takes the place the designers give it, draws an empty page and keeps the settings they set.
using System.Windows.Forms;

namespace CefSharp.WinForms
{
    public class ChromiumWebBrowser : Control
    {
        public ChromiumWebBrowser()
        {
            BackColor = System.Drawing.SystemColors.Window;
        }

        // Whether the page takes the focus once it is created; kept for the designers that set it.
        public bool ActivateBrowserOnCreation { get; set; }
    }

    // Stand-in for the browser's process-wide settings, which the Extractor keeps in fields.
    public class CefSettings
    {
    }
}
