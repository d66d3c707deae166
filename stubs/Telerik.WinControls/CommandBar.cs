// Stand-in for Telerik UI for WinForms: RadCommandBar, a tool strip showing the items of its rows and strips.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    /// <summary>A list that tells its owner when it changes.</summary>
    public partial class NotifyingCollection<T> : Collection<T>
    {
        private readonly Action changed;

        internal NotifyingCollection(Action changed) { this.changed = changed; }

        public void AddRange(IEnumerable<T> items)
        {
            foreach (var item in items) Items.Add(item);
            changed();
        }

        protected override void InsertItem(int index, T item) { base.InsertItem(index, item); changed(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); changed(); }
        protected override void SetItem(int index, T item) { base.SetItem(index, item); changed(); }
        protected override void ClearItems() { base.ClearItems(); changed(); }
    }

    public partial class RadCommandBar : ToolStrip, ISupportInitialize
    {
        public RadCommandBar()
        {
            Rows = new NotifyingCollection<CommandBarRowElement>(Rebuild);
            GripStyle = ToolStripGripStyle.Hidden;
        }

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public NotifyingCollection<CommandBarRowElement> Rows { get; private set; }
        public void BeginInit() { }
        public void EndInit() { }

        // The bar is at least as high as its items, whatever lower height the designer gives it (often 0).
        protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified)
        {
            base.SetBoundsCore(x, y, width, Math.Max(height, GetPreferredSize(Size.Empty).Height), specified);
        }

        /// <summary>Shows every item of every strip, in order, with a separator between strips.</summary>
        internal void Rebuild()
        {
            SuspendLayout();
            Items.Clear();
            foreach (var row in Rows)
            {
                row.Bar = this;
                foreach (var strip in row.Strips)
                {
                    strip.Bar = this;
                    if (Items.Count > 0) Items.Add(new ToolStripSeparator());
                    foreach (var item in strip.Items)
                    {
                        var hostItem = item as CommandBarHostItem;
                        if (hostItem != null) hostItem.Bar = this;
                        Items.Add(item.StripItem);
                    }
                }
            }
            ResumeLayout();
        }
    }

    public partial class CommandBarRowElement : RadElement
    {
        public CommandBarRowElement()
        {
            Strips = new NotifyingCollection<CommandBarStripElement>(() => Bar?.Rebuild());
        }

        internal RadCommandBar Bar { get; set; }
        public NotifyingCollection<CommandBarStripElement> Strips { get; private set; }
    }

    public partial class CommandBarStripElement : RadElement
    {
        public CommandBarStripElement()
        {
            Items = new NotifyingCollection<RadCommandBarBaseItem>(() => Bar?.Rebuild());
        }

        internal RadCommandBar Bar { get; set; }
        public string DisplayName { get; set; }
        public NotifyingCollection<RadCommandBarBaseItem> Items { get; private set; }
        public bool EnableDragging { get; set; }
        public bool AutoToolTip { get; set; }
        public RadElement Grip { get; } = new RadElement();
        public RadElement OverflowButton { get; } = new RadElement();
    }

    public class RadCommandBarBaseItem : RadItem
    {
        public string DisplayName { get; set; }
        public bool VisibleInOverflowMenu { get; set; }
        public bool UseDefaultDisabledPaint { get; set; }
        /// <summary>Where the item lays out its content in the bar (the ToolStrip's own Alignment is left or right).</summary>
        public new ContentAlignment Alignment { get; set; }
    }

    public partial class CommandBarButton : RadCommandBarBaseItem
    {
    }

    public partial class CommandBarToggleButton : RadCommandBarBaseItem
    {
    }

    public partial class CommandBarDropDownButton : RadCommandBarBaseItem, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class CommandBarLabel : RadCommandBarBaseItem
    {
    }

    public partial class CommandBarSeparator : RadCommandBarBaseItem
    {
        private readonly ToolStripSeparator separator = new ToolStripSeparator();

        internal override ToolStripItem StripItem { get { return separator; } }
    }

    /// <summary>Hosts a control in the bar.</summary>
    public partial class CommandBarHostItem : RadCommandBarBaseItem
    {
        private ToolStripControlHost host;
        private Control hostedControl;

        internal RadCommandBar Bar { get; set; }

        public Control HostedControl
        {
            get { return hostedControl; }
            set
            {
                hostedControl = value;
                host = null;
                Bar?.Rebuild();
            }
        }

        internal override ToolStripItem StripItem
        {
            get
            {
                if (hostedControl == null) return this;
                if (host != null) return host;
                host = new ToolStripControlHost(hostedControl) { Overflow = ToolStripItemOverflow.Never };
                // Mono's host disposes its control even when finalized (on the finalizer thread); a host
                // that no bar disposes, such as one dropped by HostedControl, must leave the control alone.
                GC.SuppressFinalize(host);
                return host;
            }
        }
    }

    public partial class CommandBarTextBox : RadCommandBarBaseItem
    {
        private readonly ToolStripTextBox box = new ToolStripTextBox();

        public override string Text
        {
            get { return box.Text; }
            set { box.Text = value; }
        }

        internal override ToolStripItem StripItem { get { return box; } }
    }
}
