// Stand-in for Telerik UI for WinForms: members that the Verifier's designers call and the other files lack.
using System.Drawing;

namespace Telerik.WinControls.UI
{
    public partial class RadLabelElement
    {
        /// <summary>The designer sets the element's bounds; the strip lays its items out itself.</summary>
        public new Rectangle Bounds { get; set; }
    }
}
