// Stand-in for Telerik UI for WinForms: members that the Mailer's designers and code set and the other programs don't.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public partial class RadCommandBarBaseItem
    {
        /// <summary>Where the item lays out its content in the bar (the ToolStrip's own Alignment is left or right).</summary>
        public new ContentAlignment Alignment { get; set; }
    }

    public partial class RadDateTimePicker
    {
        /// <summary>A value before the picker's first date (a time of day alone, as the Mailer's scheduler sets it) keeps its time on that date.</summary>
        public new DateTime Value
        {
            get { return base.Value; }
            set { base.Value = value < MinDate ? MinDate.Date + value.TimeOfDay : value; }
        }
    }
}
