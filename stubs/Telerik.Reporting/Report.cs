// Stand-in for Telerik Reporting's report definition types (a renderer: nothing is rendered).
// The Mailer's report classes derive from Report and declare their sections and items with these types;
// no line of the Mailer builds, fills or renders a report, so they carry no members.
using System.ComponentModel;

namespace Telerik.Reporting
{
    public class Report : Component
    {
    }

    public class ReportItemBase : Component
    {
    }

    public class PageHeaderSection : ReportItemBase
    {
    }

    public class DetailSection : ReportItemBase
    {
    }

    public class PageFooterSection : ReportItemBase
    {
    }

    public class TextBox : ReportItemBase
    {
    }

    public class Table : ReportItemBase
    {
    }

    public class Shape : ReportItemBase
    {
    }

    public class PictureBox : ReportItemBase
    {
    }
}
