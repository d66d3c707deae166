// Stand-in for Telerik UI for WinForms: RadListView and RadCheckedListBox (a WinForms ListView of
// ListViewDataItem), and RadCheckedDropDownList.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Telerik.WinControls.Enumerations;

namespace Telerik.WinControls.UI
{
    /// <summary>One entry of a list view: text, check state and data, shown by a WinForms ListViewItem.</summary>
    public partial class ListViewDataItem : RadListDataItem
    {
        internal readonly ListViewItem Host = new ListViewItem();

        public ListViewDataItem() { Host.Tag = this; }
        public ListViewDataItem(string text) : this() { Text = text; }
        public ListViewDataItem(string text, object value) : this() { Text = text; Value = value; }

        public override string Text { get { return Host.Text; } set { Host.Text = value; } }
        public override bool Checked { get { return Host.Checked; } set { Host.Checked = value; } }

        public ToggleState CheckState
        {
            get { return Host.Checked ? ToggleState.On : ToggleState.Off; }
            set { Host.Checked = value == ToggleState.On; }
        }

        public bool Selected { get { return Host.Selected; } set { Host.Selected = value; } }
        public override int Index { get { return Host.Index; } }
    }

    public partial class ListViewDataItemCollection : IEnumerable<ListViewDataItem>
    {
        private readonly ListView owner;

        internal ListViewDataItemCollection(ListView owner) { this.owner = owner; }

        public int Count { get { return owner.Items.Count; } }
        public ListViewDataItem this[int index] { get { return (ListViewDataItem)owner.Items[index].Tag; } }

        public ListViewDataItem Add(string text)
        {
            var item = new ListViewDataItem(text);
            Add(item);
            return item;
        }

        public ListViewDataItem Add(string text, object value)
        {
            var item = new ListViewDataItem(text, value);
            Add(item);
            return item;
        }

        public void Add(ListViewDataItem item) { owner.Items.Add(item.Host); }

        public void Clear() { owner.Items.Clear(); }

        public IEnumerator<ListViewDataItem> GetEnumerator()
        {
            for (int i = 0; i < Count; i++) yield return this[i];
        }

        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public partial class ListViewItemEventArgs : EventArgs
    {
        public ListViewItemEventArgs(ListViewDataItem item) { Item = item; }
        public ListViewDataItem Item { get; private set; }
    }

    public delegate void ListViewItemEventHandler(object sender, ListViewItemEventArgs e);

    public partial class RadListView : ListView, ISupportInitialize
    {
        public RadListView()
        {
            View = View.List;
            FullRowSelect = true;
            HideSelection = false;
            Items = new ListViewDataItemCollection(this);
        }

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public new ListViewDataItemCollection Items { get; private set; }

        private object dataSource;

        /// <summary>Shows one item for each entry of the list.</summary>
        public object DataSource
        {
            get { return dataSource; }
            set
            {
                dataSource = value;
                Items.Clear();
                var list = value as IEnumerable;
                if (list == null || value is string) return;
                foreach (var entry in list)
                {
                    var item = new ListViewDataItem(Convert.ToString(entry), entry);
                    item.DataBoundItem = entry;
                    Items.Add(item);
                }
            }
        }

        public ListViewDataItem CurrentItem
        {
            get { return FocusedItem == null ? null : (ListViewDataItem)FocusedItem.Tag; }
            set
            {
                if (value == null) return;
                value.Host.Focused = true;
                value.Host.Selected = true;
            }
        }
        public void BeginInit() { }
        public void EndInit() { }

        public event ListViewItemEventHandler ItemMouseDoubleClick;

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            var hit = GetItemAt(e.X, e.Y);
            if (hit != null) ItemMouseDoubleClick?.Invoke(this, new ListViewItemEventArgs((ListViewDataItem)hit.Tag));
        }
    }

    public partial class RadCheckedListBox : RadListView
    {
        public RadCheckedListBox()
        {
            CheckBoxes = true;
        }
    }

    public partial class RadCheckedListDataItem : RadListDataItem
    {
        public RadCheckedListDataItem() { }
        public RadCheckedListDataItem(string text) : base(text) { }
        public RadCheckedListDataItem(string text, bool isChecked) : base(text) { Checked = isChecked; }
    }

    public partial class RadCheckedListDataItemEventArgs : EventArgs
    {
        public RadCheckedListDataItemEventArgs(RadCheckedListDataItem item) { Item = item; }
        public RadCheckedListDataItem Item { get; private set; }
    }

    public delegate void RadCheckedListDataItemEventHandler(object sender, RadCheckedListDataItemEventArgs e);

    public partial class RadCheckedDropDownList : RadDropDownList
    {
        public IEnumerable<RadCheckedListDataItem> CheckedItems
        {
            get
            {
                foreach (var item in Items)
                {
                    var checkedItem = item as RadCheckedListDataItem;
                    if (checkedItem != null && checkedItem.Checked) yield return checkedItem;
                }
            }
        }

        public event RadCheckedListDataItemEventHandler ItemCheckedChanged;

        internal override RadListDataItem CreateItem(string text) { return new RadCheckedListDataItem(text); }

        /// <summary>Picking an item from the list checks or unchecks it.</summary>
        protected override void OnSelectionChangeCommitted(EventArgs e)
        {
            base.OnSelectionChangeCommitted(e);
            var item = SelectedItem as RadCheckedListDataItem;
            if (item == null) return;
            item.Checked = !item.Checked;
            ItemCheckedChanged?.Invoke(this, new RadCheckedListDataItemEventArgs(item));
        }
    }
}
