// Stand-in for Telerik UI for WinForms: page view (a tab control), split container, waiting bar and drop-down button.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.Enumerations;

namespace Telerik.WinControls.UI
{
    [Flags]
    public enum StripViewButtons { None = 0, All = -1 }
    public enum PageViewMode { Strip, Stack, Outlook, ExplorerBar, Backstage }

    /// <summary>The strip of a page view; its first child is the row of tabs.</summary>
    public partial class RadPageViewStripElement : RadElement
    {
        internal RadPageViewStripElement(RadPageView owner) { Children.Add(new StripViewItemContainer(owner)); }

        public StripViewButtons StripButtons { get; set; }
    }

    /// <summary>The row of tabs: collapsing it hides the tab headers.</summary>
    public partial class StripViewItemContainer : RadElement
    {
        private readonly RadPageView owner;

        internal StripViewItemContainer(RadPageView owner) { this.owner = owner; }

        public override ElementVisibility Visibility
        {
            get { return base.Visibility; }
            set
            {
                base.Visibility = value;
                bool hidden = value != ElementVisibility.Visible;
                owner.Appearance = hidden ? TabAppearance.FlatButtons : TabAppearance.Normal;
                owner.SizeMode = hidden ? TabSizeMode.Fixed : TabSizeMode.Normal;
                owner.ItemSize = hidden ? new Size(0, 1) : Size.Empty;
            }
        }
    }

    public partial class RadPageView : TabControl, ISupportInitialize
    {
        private readonly RadPageViewStripElement stripElement;

        public RadPageView()
        {
            stripElement = new RadPageViewStripElement(this);
        }

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public RadPageViewPage DefaultPage { get; set; }
        public PageViewMode ViewMode { get; set; }
        public RadPageViewStripElement ViewElement { get { return stripElement; } }
        public TabPageCollection Pages { get { return TabPages; } }
        public void BeginInit() { }
        public void EndInit() { }

        public event EventHandler SelectedPageChanged;

        public RadPageViewPage SelectedPage
        {
            get { return SelectedTab as RadPageViewPage; }
            set { SelectedTab = value; }
        }

        public RadElement GetChildAt(int index)
        {
            if (index != 0) throw new ArgumentOutOfRangeException(nameof(index));
            return stripElement;
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            SelectedPageChanged?.Invoke(this, EventArgs.Empty);
        }
    }

    public partial class RadPageViewPage : TabPage
    {
        public ContentAlignment TextAlignment { get; set; }
        public SizeF ItemSize { get; set; }
    }

    /// <summary>How a split panel's share of its container differs from an even share.</summary>
    public partial class SplitPanelSizeInfo
    {
        public SizeF AutoSizeScale { get; set; }
        public Size SplitterCorrection { get; set; }
    }

    /// <summary>Lays its split panels side by side (or one above the other), each with an even share plus its AutoSizeScale.</summary>
    public partial class RadSplitContainer : Panel, ISupportInitialize
    {
        private const int SplitterWidth = 4;

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public Orientation Orientation { get; set; } = Orientation.Vertical;
        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            var panels = Controls.OfType<SplitPanel>().Where(p => p.Visible).ToList();
            if (panels.Count > 0)
            {
                var area = DisplayRectangle;
                bool sideBySide = Orientation == Orientation.Vertical;
                int total = (sideBySide ? area.Width : area.Height) - SplitterWidth * (panels.Count - 1);
                int pos = sideBySide ? area.Left : area.Top;
                for (int i = 0; i < panels.Count; i++)
                {
                    var scale = panels[i].SizeInfo.AutoSizeScale;
                    double share = 1.0 / panels.Count + (sideBySide ? scale.Width : scale.Height);
                    int length = i == panels.Count - 1 ? (sideBySide ? area.Right : area.Bottom) - pos : (int)Math.Round(total * share);
                    length = Math.Max(0, length);
                    panels[i].Bounds = sideBySide ? new Rectangle(pos, area.Top, length, area.Height)
                                                  : new Rectangle(area.Left, pos, area.Width, length);
                    pos += length + SplitterWidth;
                }
            }
            base.OnLayout(levent);
        }
    }

    public partial class SplitPanel : Panel, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public SplitPanelSizeInfo SizeInfo { get; } = new SplitPanelSizeInfo();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class WaitingBarIndicatorElement : RadElement { }
    public partial class RotatingRingsWaitingBarIndicatorElement : WaitingBarIndicatorElement { }
    public partial class FadingRingWaitingBarIndicatorElement : WaitingBarIndicatorElement { }

    public partial class WaitingBarSeparatorElement : RadElement
    {
        public bool Dash { get; set; }
    }

    public partial class WaitingBarContentElement : RadElement
    {
        public WaitingBarContentElement() { Children.Add(new WaitingBarSeparatorElement()); }
        public WaitingBarStyles WaitingStyle { get; set; }
    }

    public partial class RadWaitingBarElement : RadElement
    {
        public RadWaitingBarElement() { Children.Add(new WaitingBarContentElement()); }
        public int WaitingStep { get; set; }
    }

    /// <summary>A progress bar that runs as a marquee while waiting.</summary>
    public partial class RadWaitingBar : ProgressBar, ISupportInitialize
    {
        private readonly RadWaitingBarElement element = new RadWaitingBarElement();

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public Collection<WaitingBarIndicatorElement> WaitingIndicators { get; } = new Collection<WaitingBarIndicatorElement>();
        public int WaitingStep { get; set; }
        public WaitingBarStyles WaitingStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        public RadElement GetChildAt(int index)
        {
            if (index != 0) throw new ArgumentOutOfRangeException(nameof(index));
            return element;
        }

        public void StartWaiting()
        {
            Style = ProgressBarStyle.Marquee;
        }

        public void StopWaiting()
        {
            Style = ProgressBarStyle.Blocks;
            Value = Minimum;
        }
    }

    /// <summary>A button that opens its menu items below itself when clicked.</summary>
    public partial class RadDropDownButton : Button, ISupportInitialize
    {
        private readonly ContextMenuStrip menu = new ContextMenuStrip();

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public string SvgImageXml { get; set; }
        public ToolStripItemCollection Items { get { return menu.Items; } }
        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            if (menu.Items.Count > 0) menu.Show(this, new Point(0, Height));
        }
    }
}
