// Stand-in for Telerik UI for WinForms: RadGridView, a DataGridView in virtual mode over its own rows
// (one per item of the bound list), with the grid's events raised for each cell.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public enum GridViewAutoSizeColumnsMode { None, Fill }
    public enum GridViewSelectionMode { FullRowSelect, CellSelect }
    public enum GridViewClipboardCopyMode { Disable, EnableWithoutHeaderText, EnableAlwaysIncludeHeaderText }

    public partial class TableViewDefinition { }

    /// <summary>The grid's settings object, as the designers reach it.</summary>
    public partial class GridViewTemplate : ISupportInitialize
    {
        internal GridViewTemplate(RadGridView grid) { Grid = grid; }

        internal RadGridView Grid { get; private set; }
        public TableViewDefinition ViewDefinition { get; set; }
        public GridViewColumnCollection Columns { get { return Grid.Columns; } }
        public GridViewRowCollection Rows { get { return Grid.Rows; } }
        public void BeginInit() { }
        public void EndInit() { }
        public void Refresh() { Grid.RefreshRows(); }
    }

    public partial class GridTableElement : RadElement
    {
        public Color AlternatingRowColor { get; set; }
    }

    /// <summary>A column: its header, the data field it shows, and the DataGridView column that shows it.</summary>
    public partial class GridViewDataColumn
    {
        internal readonly DataGridViewColumn Host;

        public GridViewDataColumn() : this(null, null) { }
        public GridViewDataColumn(string fieldName) : this(fieldName, fieldName) { }

        public GridViewDataColumn(string uniqueName, string fieldName)
        {
            Host = CreateHost();
            Host.Tag = this;
            Host.SortMode = DataGridViewColumnSortMode.NotSortable;
            Name = uniqueName;
            HeaderText = uniqueName;
            FieldName = fieldName;
        }

        protected virtual DataGridViewColumn CreateHost() { return new DataGridViewTextBoxColumn(); }

        public string Name { get { return Host.Name; } set { Host.Name = value ?? ""; } }
        public string HeaderText { get { return Host.HeaderText; } set { Host.HeaderText = value; } }
        public string FieldName { get; set; }
        public int Width { get { return Host.Width; } set { Host.Width = value; } }
        public bool ReadOnly { get { return Host.ReadOnly; } set { Host.ReadOnly = value; } }
        public int Index { get { return Host.Index; } }
        public object Tag { get; set; }
        public bool DisableHTMLRendering { get; set; }
        public TextImageRelation TextImageRelation { get; set; }
        public int MaxWidth { get; set; }

        public bool WrapText
        {
            get { return Host.DefaultCellStyle.WrapMode == DataGridViewTriState.True; }
            set { Host.DefaultCellStyle.WrapMode = value ? DataGridViewTriState.True : DataGridViewTriState.False; }
        }

        public ContentAlignment TextAlignment
        {
            get { return (ContentAlignment)Host.DefaultCellStyle.Alignment; }
            set { Host.DefaultCellStyle.Alignment = (DataGridViewContentAlignment)value; }
        }
    }

    public partial class GridViewTextBoxColumn : GridViewDataColumn
    {
        public GridViewTextBoxColumn() { }
        public GridViewTextBoxColumn(string fieldName) : base(fieldName) { }
        public GridViewTextBoxColumn(string uniqueName, string fieldName) : base(uniqueName, fieldName) { }
    }

    public partial class GridViewColumnCollection : Collection<GridViewDataColumn>
    {
        private readonly RadGridView grid;

        internal GridViewColumnCollection(RadGridView grid) { this.grid = grid; }

        public GridViewDataColumn this[string name]
        {
            get { return this.FirstOrDefault(c => c.Name == name); }
        }

        public void AddRange(params GridViewDataColumn[] columns)
        {
            foreach (var c in columns) Add(c);
        }

        protected override void InsertItem(int index, GridViewDataColumn item)
        {
            base.InsertItem(index, item);
            grid.BaseColumns.Insert(index, item.Host);
            grid.SyncRowCount();
        }

        protected override void RemoveItem(int index)
        {
            grid.BaseColumns.Remove(this[index].Host);
            base.RemoveItem(index);
            grid.SyncRowCount();
        }

        protected override void SetItem(int index, GridViewDataColumn item)
        {
            RemoveItem(index);
            InsertItem(index, item);
        }

        protected override void ClearItems()
        {
            grid.BaseRows.Clear();
            grid.BaseColumns.Clear();
            base.ClearItems();
        }
    }

    /// <summary>A row: a bound item, with the values edited into columns that the item has no property for.</summary>
    public partial class GridViewRowInfo
    {
        private readonly Dictionary<GridViewDataColumn, object> values = new Dictionary<GridViewDataColumn, object>();

        internal GridViewRowInfo(RadGridView grid, object dataBoundItem)
        {
            Grid = grid;
            DataBoundItem = dataBoundItem;
        }

        internal RadGridView Grid { get; private set; }
        public object DataBoundItem { get; private set; }
        public object Tag { get; set; }
        public int Index { get { return Grid.Rows.IndexOf(this); } }

        public bool IsSelected
        {
            get
            {
                int i = Index;
                return i >= 0 && i < Grid.BaseRows.Count && (Grid.BaseRows.GetRowState(i) & DataGridViewElementStates.Selected) != 0;
            }
            set
            {
                int i = Index;
                if (i >= 0 && i < Grid.BaseRows.Count) Grid.BaseRows[i].Selected = value;
            }
        }

        public bool IsCurrent
        {
            get { return Grid.CurrentCell != null && Grid.CurrentCell.RowIndex == Index; }
            set
            {
                int i = Index;
                if (!value || i < 0 || i >= Grid.BaseRows.Count) return;
                // Mono's GetFirstColumn(Visible) finds no column, and its CurrentCell does not scroll.
                var column = Grid.BaseColumns.Cast<DataGridViewColumn>().FirstOrDefault(c => c.Visible);
                if (column == null) return;
                Grid.CurrentCell = Grid.BaseRows[i].Cells[column.Index];
                int first = Grid.FirstDisplayedScrollingRowIndex;
                if (i < first || i >= first + Grid.DisplayedRowCount(false)) Grid.FirstDisplayedScrollingRowIndex = i;
            }
        }

        public void InvalidateRow()
        {
            int i = Index;
            if (i >= 0 && i < Grid.BaseRows.Count) Grid.InvalidateRow(i);
        }

        internal object GetValue(GridViewDataColumn column)
        {
            object value;
            if (values.TryGetValue(column, out value)) return value;
            var prop = FindProperty(column);
            return prop == null ? null : prop.GetValue(DataBoundItem);
        }

        internal void SetValue(GridViewDataColumn column, object value)
        {
            var prop = FindProperty(column);
            if (prop != null && !prop.IsReadOnly) prop.SetValue(DataBoundItem, value);
            else values[column] = value;
        }

        private PropertyDescriptor FindProperty(GridViewDataColumn column)
        {
            if (DataBoundItem == null || string.IsNullOrEmpty(column.FieldName)) return null;
            return TypeDescriptor.GetProperties(DataBoundItem).Find(column.FieldName, true);
        }
    }

    public partial class GridViewRowCollection : IEnumerable<GridViewRowInfo>
    {
        private readonly RadGridView grid;
        internal readonly List<GridViewRowInfo> List = new List<GridViewRowInfo>();

        internal GridViewRowCollection(RadGridView grid) { this.grid = grid; }

        public int Count { get { return List.Count; } }
        public GridViewRowInfo this[int index] { get { return List[index]; } }
        public int IndexOf(GridViewRowInfo row) { return List.IndexOf(row); }

        /// <summary>Removes the row, and its item from the bound list where the list allows it.</summary>
        public void Remove(GridViewRowInfo row)
        {
            int index = List.IndexOf(row);
            if (index < 0) return;
            List.RemoveAt(index);
            if (index < grid.BaseRows.Count) grid.BaseRows.RemoveAt(index);
            var list = grid.BoundList;
            if (row.DataBoundItem != null && list != null && !list.IsReadOnly && !list.IsFixedSize)
            {
                grid.Updating = true;
                try { list.Remove(row.DataBoundItem); }
                finally { grid.Updating = false; }
            }
            grid.SyncRowCount();
        }

        public IEnumerator<GridViewRowInfo> GetEnumerator() { return List.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>The part of a cell that CellFormatting styles.</summary>
    public partial class GridCellElement : LightVisualElement
    {
        public int ColumnIndex { get; internal set; }
        public int RowIndex { get; internal set; }
        public object Value { get; internal set; }
        public bool IsElementVisible { get; internal set; } = true;
        public GridViewRowInfo RowInfo { get; internal set; }
        public GridViewDataColumn ColumnInfo { get; internal set; }
    }

    public partial class LightVisualElement : VisualElement
    {
        public Image Image { get; set; }
        public ContentAlignment ImageAlignment { get; set; } = ContentAlignment.MiddleLeft;
        public TextImageRelation TextImageRelation { get; set; }
    }

    public partial class CellFormattingEventArgs : EventArgs
    {
        internal CellFormattingEventArgs(GridCellElement cellElement) { CellElement = cellElement; }

        public GridCellElement CellElement { get; private set; }
        public GridViewRowInfo Row { get { return CellElement.RowInfo; } }
        public GridViewDataColumn Column { get { return CellElement.ColumnInfo; } }
    }

    public delegate void CellFormattingEventHandler(object sender, CellFormattingEventArgs e);

    public partial class GridViewCellValueEventArgs : EventArgs
    {
        internal GridViewCellValueEventArgs(GridViewRowInfo row, GridViewDataColumn column, int rowIndex, int columnIndex)
        {
            RowInfo = row;
            Column = column;
            RowIndex = rowIndex;
            ColumnIndex = columnIndex;
        }

        public GridViewRowInfo RowInfo { get; private set; }
        public GridViewDataColumn Column { get; private set; }
        public int RowIndex { get; private set; }
        public int ColumnIndex { get; private set; }
        public object Value { get; set; }
    }

    public delegate void GridViewCellValueEventHandler(object sender, GridViewCellValueEventArgs e);

    public partial class GridViewCellEventArgs : EventArgs
    {
        internal GridViewCellEventArgs(GridViewRowInfo row, GridViewDataColumn column, int rowIndex, int columnIndex)
        {
            Row = row;
            Column = column;
            RowIndex = rowIndex;
            ColumnIndex = columnIndex;
        }

        public GridViewRowInfo Row { get; private set; }
        public GridViewDataColumn Column { get; private set; }
        public int RowIndex { get; private set; }
        public int ColumnIndex { get; private set; }
    }

    public delegate void GridViewCellEventHandler(object sender, GridViewCellEventArgs e);

    public partial class RadGridView : DataGridView
    {
        private object dataSource;
        private readonly Dictionary<long, Image> cellImages = new Dictionary<long, Image>();

        public RadGridView()
        {
            VirtualMode = true;
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = false;
            base.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            base.AutoGenerateColumns = false;
            BackgroundColor = SystemColors.Window;
            RowHeadersVisible = false;
            MasterTemplate = new GridViewTemplate(this);
            Columns = new GridViewColumnCollection(this);
            Rows = new GridViewRowCollection(this);
        }

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public GridViewTemplate MasterTemplate { get; private set; }
        public GridTableElement TableElement { get; } = new GridTableElement();
        public new GridViewColumnCollection Columns { get; private set; }
        public new GridViewRowCollection Rows { get; private set; }

        // Settings that only shape the look or switch off features this grid does not have; EnableAlternatingRowColor alone is acted on (OnCellFormatting).
        public bool ShowNoDataText { get; set; }
        public bool ShowGroupPanel { get; set; }
        public bool ShowFilteringRow { get; set; }
        public bool Focusable { get; set; } = true;
        public bool EnableHotTracking { get; set; }
        public bool EnableGrouping { get; set; }
        public bool EnableFiltering { get; set; }
        public bool EnableCustomFiltering { get; set; }
        public bool EnableCustomDrawing { get; set; }
        public bool EnableAnalytics { get; set; }
        public bool AllowRowHeaderContextMenu { get; set; }
        public bool AllowDragToGroup { get; set; }
        public bool AllowDeleteRow { get; set; }
        public bool EnableAlternatingRowColor { get; set; }

        public bool ShowColumnHeaders { get { return ColumnHeadersVisible; } set { ColumnHeadersVisible = value; } }
        public bool ShowRowHeaderColumn { get { return RowHeadersVisible; } set { RowHeadersVisible = value; } }
        public bool AllowRowResize { get { return AllowUserToResizeRows; } set { AllowUserToResizeRows = value; } }
        public bool AllowColumnReorder { get { return AllowUserToOrderColumns; } set { AllowUserToOrderColumns = value; } }
        public bool AllowEditRow { get { return !ReadOnly; } set { ReadOnly = !value; } }

        public bool AutoSizeRows
        {
            get { return AutoSizeRowsMode != DataGridViewAutoSizeRowsMode.None; }
            set { AutoSizeRowsMode = value ? DataGridViewAutoSizeRowsMode.AllCells : DataGridViewAutoSizeRowsMode.None; }
        }

        public new GridViewAutoSizeColumnsMode AutoSizeColumnsMode
        {
            get { return base.AutoSizeColumnsMode == DataGridViewAutoSizeColumnsMode.Fill ? GridViewAutoSizeColumnsMode.Fill : GridViewAutoSizeColumnsMode.None; }
            set { base.AutoSizeColumnsMode = value == GridViewAutoSizeColumnsMode.Fill ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None; }
        }

        public new GridViewSelectionMode SelectionMode
        {
            get { return base.SelectionMode == DataGridViewSelectionMode.FullRowSelect ? GridViewSelectionMode.FullRowSelect : GridViewSelectionMode.CellSelect; }
            set { base.SelectionMode = value == GridViewSelectionMode.FullRowSelect ? DataGridViewSelectionMode.FullRowSelect : DataGridViewSelectionMode.CellSelect; }
        }

        public new GridViewClipboardCopyMode ClipboardCopyMode
        {
            get
            {
                switch (base.ClipboardCopyMode)
                {
                    case DataGridViewClipboardCopyMode.Disable: return GridViewClipboardCopyMode.Disable;
                    case DataGridViewClipboardCopyMode.EnableWithoutHeaderText: return GridViewClipboardCopyMode.EnableWithoutHeaderText;
                    default: return GridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText;
                }
            }
            set
            {
                base.ClipboardCopyMode = value == GridViewClipboardCopyMode.Disable ? DataGridViewClipboardCopyMode.Disable
                    : value == GridViewClipboardCopyMode.EnableWithoutHeaderText ? DataGridViewClipboardCopyMode.EnableWithoutHeaderText
                    : DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText;
            }
        }

        internal DataGridViewColumnCollection BaseColumns { get { return base.Columns; } }
        internal DataGridViewRowCollection BaseRows { get { return base.Rows; } }
        internal IList BoundList { get; private set; }
        internal bool Updating { get; set; }

        public new event CellFormattingEventHandler CellFormatting;
        public new event GridViewCellValueEventHandler CellValueNeeded;
        public new event GridViewCellEventHandler CellDoubleClick;

        /// <summary>The bound list (or list source); every item becomes a row.</summary>
        public new object DataSource
        {
            get { return dataSource; }
            set
            {
                var oldBinding = BoundList as IBindingList;
                if (oldBinding != null) oldBinding.ListChanged -= BoundListChanged;
                dataSource = value;
                var listSource = value as IListSource;
                BoundList = listSource != null ? listSource.GetList() : value as IList;
                var binding = BoundList as IBindingList;
                if (binding != null) binding.ListChanged += BoundListChanged;
                if (value != null && Columns.Count == 0) GenerateColumns();
                RefreshRows();
            }
        }

        private void GenerateColumns()
        {
            foreach (PropertyDescriptor prop in ListBindingHelper.GetListItemProperties(dataSource))
            {
                Columns.Add(new GridViewTextBoxColumn(prop.Name, prop.Name) { HeaderText = prop.DisplayName });
            }
        }

        private void BoundListChanged(object sender, ListChangedEventArgs e)
        {
            if (!Updating) RefreshRows();
        }

        /// <summary>Makes one row for each item of the bound list.</summary>
        internal void RefreshRows()
        {
            Rows.List.Clear();
            base.Rows.Clear();
            IEnumerable items = BoundList ?? dataSource as IEnumerable;
            if (items != null && !(dataSource is string))
            {
                foreach (var item in items) Rows.List.Add(new GridViewRowInfo(this, item));
            }
            SyncRowCount();
        }

        /// <summary>Gives the DataGridView as many rows as the grid holds.</summary>
        internal void SyncRowCount()
        {
            cellImages.Clear();
            int count = base.Columns.Count == 0 ? 0 : Rows.Count;
            if (base.Rows.Count != count)
            {
                if (count == 0) base.Rows.Clear();
                else RowCount = count;
            }
            Invalidate();
        }

        public new IList<GridViewRowInfo> SelectedRows
        {
            get
            {
                IEnumerable<int> indexes = base.SelectionMode == DataGridViewSelectionMode.FullRowSelect
                    ? base.SelectedRows.Cast<DataGridViewRow>().Select(r => r.Index)
                    : SelectedCells.Cast<DataGridViewCell>().Select(c => c.RowIndex).Distinct();
                return indexes.Where(i => i >= 0 && i < Rows.Count).OrderBy(i => i).Select(i => Rows[i]).ToList();
            }
        }

        public new GridViewRowInfo CurrentRow
        {
            get
            {
                var cell = CurrentCell;
                return cell == null || cell.RowIndex >= Rows.Count ? null : Rows[cell.RowIndex];
            }
        }

        private GridViewDataColumn ColumnAt(int index)
        {
            return index < 0 ? null : base.Columns[index].Tag as GridViewDataColumn;
        }

        protected override void OnCellValueNeeded(DataGridViewCellValueEventArgs e)
        {
            base.OnCellValueNeeded(e);
            if (e.RowIndex < 0 || e.RowIndex >= Rows.Count) return;
            var row = Rows[e.RowIndex];
            var column = ColumnAt(e.ColumnIndex);
            if (column == null) return;
            var args = new GridViewCellValueEventArgs(row, column, e.RowIndex, e.ColumnIndex) { Value = row.GetValue(column) };
            CellValueNeeded?.Invoke(this, args);
            e.Value = args.Value;
        }

        protected override void OnCellValuePushed(DataGridViewCellValueEventArgs e)
        {
            base.OnCellValuePushed(e);
            if (e.RowIndex < 0 || e.RowIndex >= Rows.Count) return;
            var column = ColumnAt(e.ColumnIndex);
            if (column != null) Rows[e.RowIndex].SetValue(column, e.Value);
        }

        protected override void OnCellFormatting(DataGridViewCellFormattingEventArgs e)
        {
            base.OnCellFormatting(e);
            if (e.RowIndex < 0 || e.RowIndex >= Rows.Count || e.ColumnIndex < 0) return;
            var element = new GridCellElement
            {
                RowIndex = e.RowIndex,
                ColumnIndex = e.ColumnIndex,
                RowInfo = Rows[e.RowIndex],
                ColumnInfo = ColumnAt(e.ColumnIndex),
                Value = e.Value,
                Text = Convert.ToString(e.Value),
            };
            CellFormatting?.Invoke(this, new CellFormattingEventArgs(element));
            e.Value = element.ColumnInfo != null && element.ColumnInfo.DisableHTMLRendering ? element.Text : HtmlLikeText.ToPlain(element.Text);
            e.FormattingApplied = true;
            if (((string)e.Value ?? "").IndexOf('\n') >= 0) e.CellStyle.WrapMode = DataGridViewTriState.True;
            if (!element.ForeColor.IsEmpty) e.CellStyle.ForeColor = element.ForeColor;
            if (!element.BackColor.IsEmpty) e.CellStyle.BackColor = element.BackColor;
            else if (EnableAlternatingRowColor && e.RowIndex % 2 == 1 && !TableElement.AlternatingRowColor.IsEmpty)
                e.CellStyle.BackColor = TableElement.AlternatingRowColor;
            if (element.Font != null) e.CellStyle.Font = element.Font;
            long key = ((long)e.RowIndex << 16) | (uint)e.ColumnIndex;
            if (element.Image != null) cellImages[key] = element.Image;
            else cellImages.Remove(key);
        }

        /// <summary>Draws the image that CellFormatting gave a cell, before its text.</summary>
        protected override void OnCellPainting(DataGridViewCellPaintingEventArgs e)
        {
            base.OnCellPainting(e);
            if (e.Handled || e.RowIndex < 0 || e.ColumnIndex < 0) return;
            Image image;
            if (!cellImages.TryGetValue(((long)e.RowIndex << 16) | (uint)e.ColumnIndex, out image)) return;
            bool selected = (e.State & DataGridViewElementStates.Selected) != 0;
            var bounds = e.CellBounds;
            using (var brush = new SolidBrush(selected ? e.CellStyle.SelectionBackColor : e.CellStyle.BackColor))
            {
                e.Graphics.FillRectangle(brush, bounds);
            }
            e.Paint(bounds, DataGridViewPaintParts.Border);
            int size = Math.Min(image.Height, bounds.Height - 2);
            e.Graphics.DrawImage(image, bounds.X + 2, bounds.Y + (bounds.Height - size) / 2, size, size);
            var textBounds = new Rectangle(bounds.X + size + 4, bounds.Y, Math.Max(0, bounds.Width - size - 4), bounds.Height);
            TextRenderer.DrawText(e.Graphics, Convert.ToString(e.FormattedValue), e.CellStyle.Font, textBounds,
                selected ? e.CellStyle.SelectionForeColor : e.CellStyle.ForeColor,
                TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
            e.Handled = true;
        }

        protected override void OnCellDoubleClick(DataGridViewCellEventArgs e)
        {
            base.OnCellDoubleClick(e);
            var row = e.RowIndex >= 0 && e.RowIndex < Rows.Count ? Rows[e.RowIndex] : null;
            CellDoubleClick?.Invoke(this, new GridViewCellEventArgs(row, ColumnAt(e.ColumnIndex), e.RowIndex, e.ColumnIndex));
        }
    }
}
