// Stand-in for Telerik UI for WinForms: RadDropDownList, a combo box of RadListDataItem.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Telerik.WinControls.UI.Data;

namespace Telerik.WinControls.UI.Data
{
    public partial class PositionChangedEventArgs : EventArgs
    {
    }

    public delegate void PositionChangedEventHandler(object sender, PositionChangedEventArgs e);
}

namespace Telerik.WinControls.UI
{
    /// <summary>One entry of a drop-down list: its text, value and, when bound, the data object.</summary>
    public partial class RadListDataItem
    {
        private object value;

        public RadListDataItem() { }
        public RadListDataItem(string text) { Text = text; }
        public RadListDataItem(string text, object value) { Text = text; this.value = value; }

        private string text;

        /// <summary>A new text shows at once in the list that holds the item.</summary>
        public virtual string Text { get { return text; } set { text = value; Owner?.RefreshEntry(this); } }
        public object Value { get { return value ?? Text; } set { this.value = value; } }
        public virtual bool Checked { get; set; }
        public object DataBoundItem { get; internal set; }
        public object Tag { get; set; }
        public Image Image { get; set; }
        internal RadDropDownList Owner { get; set; }

        /// <summary>The position of the item in its list, or -1.</summary>
        public virtual int Index { get { return Owner == null ? -1 : Owner.Items.IndexOf(this); } }

        public override string ToString() { return Text; }
    }

    /// <summary>The items of a RadDropDownList, kept in the combo box's own list.</summary>
    public partial class RadListDataItemCollection : IEnumerable<RadListDataItem>
    {
        private readonly RadDropDownList owner;

        internal RadListDataItemCollection(RadDropDownList owner) { this.owner = owner; }

        private ComboBox.ObjectCollection Inner { get { return owner.BaseItems; } }

        public int Count { get { return Inner.Count; } }

        public RadListDataItem this[int index] { get { return owner.Wrap(Inner[index]); } }

        public RadListDataItem Add(string text)
        {
            var item = owner.CreateItem(text);
            Add(item);
            return item;
        }

        public void Add(RadListDataItem item)
        {
            item.Owner = owner;
            Inner.Add(item);
        }

        public void Clear() { Inner.Clear(); }

        public int IndexOf(RadListDataItem item)
        {
            for (int i = 0; i < Count; i++)
                if (ReferenceEquals(this[i], item)) return i;
            return -1;
        }

        public IEnumerator<RadListDataItem> GetEnumerator()
        {
            for (int i = 0; i < Count; i++) yield return this[i];
        }

        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>A combo box whose entries are RadListDataItems (bound data objects are wrapped on reading).</summary>
    public partial class RadDropDownList : ComboBox, ISupportInitialize
    {
        private readonly Dictionary<object, RadListDataItem> wrappers = new Dictionary<object, RadListDataItem>();
        private readonly RadDropDownListElement element;

        public RadDropDownList()
        {
            base.DropDownStyle = ComboBoxStyle.DropDown;
            Items = new RadListDataItemCollection(this);
            element = new RadDropDownListElement(this);
        }

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public bool DropDownAnimationEnabled { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        internal ComboBox.ObjectCollection BaseItems { get { return base.Items; } }

        public new RadListDataItemCollection Items { get; private set; }

        public RadElement GetChildAt(int index)
        {
            if (index != 0) throw new ArgumentOutOfRangeException(nameof(index));
            return element;
        }

        public new RadDropDownStyle DropDownStyle
        {
            get { return base.DropDownStyle == ComboBoxStyle.DropDownList ? RadDropDownStyle.DropDownList : RadDropDownStyle.DropDown; }
            set { base.DropDownStyle = value == RadDropDownStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown; }
        }

        public new RadListDataItem SelectedItem
        {
            get { return SelectedIndex < 0 ? null : Items[SelectedIndex]; }
            set { SelectedIndex = value == null ? -1 : Items.IndexOf(value); }
        }

        public new object SelectedValue
        {
            get
            {
                if (DataSource != null) return base.SelectedValue;
                return SelectedItem?.Value;
            }
            set
            {
                if (DataSource != null) { base.SelectedValue = value; return; }
                for (int i = 0; i < Items.Count; i++)
                {
                    if (Equals(Items[i].Value, value)) { SelectedIndex = i; return; }
                }
                SelectedIndex = -1;
            }
        }

        public new event PositionChangedEventHandler SelectedIndexChanged;
        public event CancelEventHandler PopupOpening;

        protected override void OnDropDown(EventArgs e)
        {
            base.OnDropDown(e);
            PopupOpening?.Invoke(element, new CancelEventArgs());
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            SelectedIndexChanged?.Invoke(this, new PositionChangedEventArgs());
        }

        internal virtual RadListDataItem CreateItem(string text) { return new RadListDataItem(text); }

        internal void RefreshEntry(RadListDataItem item)
        {
            int i = Items.IndexOf(item);
            if (i < 0) return;
            RefreshItem(i);
            Invalidate();
        }

        /// <summary>The item for an entry of the combo box's list: itself, or a wrapper for a bound object.</summary>
        internal RadListDataItem Wrap(object entry)
        {
            var item = entry as RadListDataItem;
            if (item != null) return item;
            if (!wrappers.TryGetValue(entry, out item))
            {
                item = new RadListDataItem(GetItemText(entry), FilterItemOnProperty(entry, ValueMember)) { DataBoundItem = entry, Owner = this };
                wrappers[entry] = item;
            }
            return item;
        }

        protected override void OnDataSourceChanged(EventArgs e)
        {
            wrappers.Clear();
            base.OnDataSourceChanged(e);
        }
    }

    /// <summary>The inner part of a RadDropDownList: the sender of its PopupOpening, and a way to the list's settings.</summary>
    public partial class RadDropDownListElement : RadElement
    {
        private readonly RadDropDownList owner;

        internal RadDropDownListElement(RadDropDownList owner)
        {
            this.owner = owner;
            Popup = new DropDownPopup(owner);
        }

        public RadDropDownStyle DropDownStyle
        {
            get { return owner.DropDownStyle; }
            set { owner.DropDownStyle = value; }
        }

        public RadListDataItemCollection Items { get { return owner.Items; } }
        public new Font Font { get { return owner.Font; } set { owner.Font = value; } }
        public int ItemHeight { get { return owner.ItemHeight; } }
        public int DropDownHeight { get { return owner.DropDownHeight; } set { owner.DropDownHeight = value; } }
        public RadListElement ListElement { get; } = new RadListElement();
        public DropDownPopup Popup { get; private set; }
    }

    /// <summary>The size of a drop-down list's open list.</summary>
    public partial class DropDownPopup
    {
        private readonly RadDropDownList owner;

        internal DropDownPopup(RadDropDownList owner) { this.owner = owner; }

        public int Width { get { return owner.DropDownWidth; } set { owner.DropDownWidth = Math.Max(1, value); } }
        public int Height { get { return owner.DropDownHeight; } set { owner.DropDownHeight = Math.Max(1, value); } }
    }

    public partial class RadListElement : RadElement
    {
        public VScrollBar VScrollBar { get; } = new VScrollBar();
    }
}
