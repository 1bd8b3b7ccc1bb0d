// Stand-in for the control suite's grid (Infragistics.Win.UltraWinGrid): a DataGridView showing a DataView of the
// bound DataTable. The layout (band 0 and its columns) exists as soon as DataSource is set; column filters become
// the view's RowFilter; the element under the mouse (a column header or a cell) is kept as LastElementEntered.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Text;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    public enum AllowAddNew { Default = 0, Yes, No, TemplateOnBottom, TemplateOnTop, FixedAddRowOnTop, FixedAddRowOnBottom }
    public enum AutoFitStyle { None = 0, ResizeAllColumns, ExtendLastColumn }
    public enum CellClickAction { Default = 0, Edit, RowSelect, CellSelect, EditAndSelectText }
    public enum HeaderClickAction { Default = 0, Select, SortSingle, SortMulti, ExternalSortSingle, ExternalSortMulti }
    public enum ScrollBounds { Default = 0, ScrollToLastItem, ScrollToFill }
    public enum ScrollStyle { Default = 0, Deferred, Immediate }
    public enum SelectType { Default = 0, None, Single, Extended, SingleAutoDrag, ExtendedAutoDrag }
    public enum FilterComparisionOperator { Equals = 0, NotEquals, Contains, DoesNotContain, StartsWith, EndsWith }

    public class UltraGridGroupByBox
    {
        public Appearance Appearance { get; set; }
        public Appearance BandLabelAppearance { get; set; }
        public Appearance PromptAppearance { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
    }

    /// <summary>Behaviour and looks of the rows and cells.</summary>
    public class UltraGridOverride
    {
        private readonly UltraGridLayout layout;
        private AllowAddNew allowAddNew;
        private DefaultableBoolean allowDelete, allowUpdate, rowSelectors;
        private CellClickAction cellClickAction;
        private HeaderClickAction headerClickAction;

        internal UltraGridOverride(UltraGridLayout layout) { this.layout = layout; }

        /// <summary>
        /// The appearance, border, padding, header-style and select-type settings are only stored
        /// in this stub and change nothing on screen, unlike in the Infragistics grid.
        /// </summary>
        public Appearance ActiveCellAppearance { get; set; }
        public Appearance ActiveRowAppearance { get; set; }
        public Appearance CardAreaAppearance { get; set; }
        public Appearance CellAppearance { get; set; }
        public Appearance GroupByRowAppearance { get; set; }
        public Appearance HeaderAppearance { get; set; }
        public Appearance RowAppearance { get; set; }
        public Appearance TemplateAddRowAppearance { get; set; }
        public UIElementBorderStyle BorderStyleCell { get; set; }
        public UIElementBorderStyle BorderStyleRow { get; set; }
        public int CellPadding { get; set; }
        public HeaderStyle HeaderStyle { get; set; }
        public SelectType SelectTypeCell { get; set; }
        public SelectType SelectTypeCol { get; set; }
        public SelectType SelectTypeRow { get; set; }

        public AllowAddNew AllowAddNew { get { return this.allowAddNew; } set { this.allowAddNew = value; this.layout.Apply(); } }
        public DefaultableBoolean AllowDelete { get { return this.allowDelete; } set { this.allowDelete = value; this.layout.Apply(); } }
        public DefaultableBoolean AllowUpdate { get { return this.allowUpdate; } set { this.allowUpdate = value; this.layout.Apply(); } }
        public DefaultableBoolean RowSelectors { get { return this.rowSelectors; } set { this.rowSelectors = value; this.layout.Apply(); } }
        public CellClickAction CellClickAction { get { return this.cellClickAction; } set { this.cellClickAction = value; this.layout.Apply(); } }
        public HeaderClickAction HeaderClickAction { get { return this.headerClickAction; } set { this.headerClickAction = value; this.layout.Apply(); } }
    }

    /// <summary>The grid's layout: settings, bands and the element tree.</summary>
    public class UltraGridLayout
    {
        private readonly UltraGrid grid;
        private readonly UltraGridOverride @override;
        private readonly UltraGridGroupByBox groupByBox = new UltraGridGroupByBox();
        private readonly BandsCollection bands = new BandsCollection();
        private readonly ControlUIElementBase uiElement;
        private AutoFitStyle autoFitStyle;

        internal UltraGridLayout(UltraGrid grid)
        {
            this.grid = grid;
            this.@override = new UltraGridOverride(this);
            this.uiElement = new ControlUIElementBase(grid);
        }

        public UltraGrid Grid { get { return this.grid; } }
        public Appearance Appearance { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public DefaultableBoolean CaptionVisible { get; set; }
        public int MaxColScrollRegions { get; set; }
        public int MaxRowScrollRegions { get; set; }
        public ScrollBounds ScrollBounds { get; set; }
        public ScrollStyle ScrollStyle { get; set; }
        public UltraGridGroupByBox GroupByBox { get { return this.groupByBox; } }
        public UltraGridOverride Override { get { return this.@override; } }
        public BandsCollection Bands { get { return this.bands; } }

        /// <summary>The element covering the grid; LastElementEntered is the header or cell the mouse last entered.</summary>
        public ControlUIElementBase UIElement { get { return this.uiElement; } }

        public AutoFitStyle AutoFitStyle { get { return this.autoFitStyle; } set { this.autoFitStyle = value; this.Apply(); } }

        internal void Apply() { this.grid.ApplyLayout(); }
    }

    public class BandsCollection : IEnumerable<UltraGridBand>
    {
        private readonly List<UltraGridBand> list = new List<UltraGridBand>();
        public int Count { get { return this.list.Count; } }
        public UltraGridBand this[int index] { get { return this.list[index]; } }
        internal void Clear() { this.list.Clear(); }
        internal void Add(UltraGridBand band) { this.list.Add(band); }
        public IEnumerator<UltraGridBand> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    public class ColumnsCollection : IEnumerable<UltraGridColumn>
    {
        private readonly List<UltraGridColumn> list = new List<UltraGridColumn>();
        public int Count { get { return this.list.Count; } }
        public UltraGridColumn this[int index] { get { return this.list[index]; } }

        /// <summary>The column of that key; an unknown key throws.</summary>
        public UltraGridColumn this[string key] { get { return Infragistics.Shared.KeyedLookup.Get(this.list, c => c.Key, key); } }

        public bool Exists(string key) { return Infragistics.Shared.KeyedLookup.Find(this.list, c => c.Key, key) != null; }
        internal void Add(UltraGridColumn column) { this.list.Add(column); }
        public IEnumerator<UltraGridColumn> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    /// <summary>One level of rows (the stand-in binds one table: band 0).</summary>
    public class UltraGridBand
    {
        private readonly ColumnsCollection columns = new ColumnsCollection();
        private readonly ColumnFiltersCollection columnFilters;

        internal UltraGridBand(UltraGridLayout layout)
        {
            this.Layout = layout;
            this.columnFilters = new ColumnFiltersCollection(this);
        }

        public UltraGridLayout Layout { get; private set; }
        public int Index { get { return 0; } }
        public ColumnsCollection Columns { get { return this.columns; } }
        public ColumnFiltersCollection ColumnFilters { get { return this.columnFilters; } }
    }

    public class ColumnHeader
    {
        private string caption;
        internal ColumnHeader(UltraGridColumn column) { this.Column = column; }
        public UltraGridColumn Column { get; private set; }

        public string Caption
        {
            get { return this.caption; }
            set { this.caption = value; this.Column.Apply(); }
        }
    }

    public class UltraGridColumn
    {
        private readonly ColumnHeader header;
        private bool hidden;
        private int maxWidth;
        private int width;

        internal UltraGridColumn(UltraGridBand band, DataColumn dataColumn)
        {
            this.Band = band;
            this.Key = dataColumn.ColumnName;
            this.DataType = dataColumn.DataType;
            this.header = new ColumnHeader(this);
            this.header.Caption = string.IsNullOrEmpty(dataColumn.Caption) ? dataColumn.ColumnName : dataColumn.Caption;
        }

        public UltraGridBand Band { get; private set; }
        public string Key { get; private set; }
        public Type DataType { get; private set; }
        public ColumnHeader Header { get { return this.header; } }
        internal DataGridViewColumn View { get; set; }

        public bool Hidden { get { return this.hidden; } set { this.hidden = value; this.Apply(); } }
        public int MaxWidth { get { return this.maxWidth; } set { this.maxWidth = value; this.Apply(); } }

        public int Width
        {
            get { return this.View != null ? this.View.Width : this.width; }
            set { this.width = value; this.Apply(); }
        }

        internal void Apply()
        {
            DataGridViewColumn v = this.View;
            if (v == null) return;
            v.HeaderText = this.header.Caption;
            v.Visible = !this.hidden;
            if (this.width > 0) v.Width = this.width;
            if (this.maxWidth > 0 && v.Width > this.maxWidth)
            {
                if (v.AutoSizeMode == DataGridViewAutoSizeColumnMode.Fill) v.AutoSizeMode = DataGridViewAutoSizeColumnMode.None;
                v.Width = this.maxWidth;
            }
        }
    }

    public class ColumnFiltersCollection
    {
        private readonly UltraGridBand band;
        private readonly Dictionary<string, ColumnFilter> filters = new Dictionary<string, ColumnFilter>(StringComparer.OrdinalIgnoreCase);

        internal ColumnFiltersCollection(UltraGridBand band) { this.band = band; }

        /// <summary>The filter of the column of that key; an unknown key throws.</summary>
        public ColumnFilter this[string key]
        {
            get
            {
                UltraGridColumn column = this.band.Columns[key];
                ColumnFilter f;
                if (!this.filters.TryGetValue(column.Key, out f))
                {
                    f = new ColumnFilter(this, column);
                    this.filters.Add(column.Key, f);
                }
                return f;
            }
        }

        public void ClearAllFilters()
        {
            foreach (ColumnFilter f in this.filters.Values) f.FilterConditions.ClearQuietly();
            this.Refilter();
        }

        /// <summary>All columns' conditions joined with AND, as a DataView row filter.</summary>
        internal string BuildRowFilter()
        {
            List<string> parts = new List<string>();
            foreach (ColumnFilter f in this.filters.Values)
                foreach (FilterCondition c in f.FilterConditions)
                    parts.Add(c.ToRowFilter());
            return string.Join(" AND ", parts.ToArray());
        }

        internal void Refilter() { this.band.Layout.Grid.ApplyFilter(this.BuildRowFilter()); }
    }

    public class ColumnFilter
    {
        private readonly FilterConditionsCollection conditions;

        internal ColumnFilter(ColumnFiltersCollection owner, UltraGridColumn column)
        {
            this.Column = column;
            this.conditions = new FilterConditionsCollection(owner, column);
        }

        public UltraGridColumn Column { get; private set; }
        public FilterConditionsCollection FilterConditions { get { return this.conditions; } }
    }

    public class FilterCondition
    {
        internal FilterCondition(UltraGridColumn column, FilterComparisionOperator op, object value)
        {
            this.Column = column;
            this.ComparisionOperator = op;
            this.CompareValue = value;
        }

        public UltraGridColumn Column { get; private set; }
        public FilterComparisionOperator ComparisionOperator { get; private set; }
        public object CompareValue { get; private set; }

        internal string ToRowFilter()
        {
            // Every condition compares the column's value converted to a string, so Equals on a
            // number or a date matches only its text form. The Infragistics grid compares by the
            // column's data type.
            string field = "Convert([" + this.Column.Key.Replace("\\", "\\\\").Replace("]", "\\]") + "], 'System.String')";
            string text = Convert.ToString(this.CompareValue, CultureInfo.CurrentCulture) ?? string.Empty;
            string quoted = "'" + text.Replace("'", "''") + "'";
            string like = EscapeLike(text).Replace("'", "''");
            switch (this.ComparisionOperator)
            {
                case FilterComparisionOperator.Equals: return field + " = " + quoted;
                case FilterComparisionOperator.NotEquals: return "(" + field + " IS NULL OR " + field + " <> " + quoted + ")";
                case FilterComparisionOperator.Contains: return field + " LIKE '%" + like + "%'";
                case FilterComparisionOperator.DoesNotContain: return "(" + field + " IS NULL OR " + field + " NOT LIKE '%" + like + "%')";
                case FilterComparisionOperator.StartsWith: return field + " LIKE '" + like + "%'";
                default: return field + " LIKE '%" + like + "'";
            }
        }

        private static string EscapeLike(string text)
        {
            StringBuilder sb = new StringBuilder();
            foreach (char ch in text)
            {
                if (ch == '[' || ch == ']' || ch == '*' || ch == '%') sb.Append('[').Append(ch).Append(']');
                else sb.Append(ch);
            }
            return sb.ToString();
        }
    }

    public class FilterConditionsCollection : IEnumerable<FilterCondition>
    {
        private readonly List<FilterCondition> list = new List<FilterCondition>();
        private readonly ColumnFiltersCollection owner;
        private readonly UltraGridColumn column;

        internal FilterConditionsCollection(ColumnFiltersCollection owner, UltraGridColumn column) { this.owner = owner; this.column = column; }

        public int Count { get { return this.list.Count; } }

        public FilterCondition Add(FilterComparisionOperator op, object compareValue)
        {
            FilterCondition c = new FilterCondition(this.column, op, compareValue);
            this.list.Add(c);
            this.owner.Refilter();
            return c;
        }

        public void Clear()
        {
            this.list.Clear();
            this.owner.Refilter();
        }

        internal void ClearQuietly() { this.list.Clear(); }

        public IEnumerator<FilterCondition> GetEnumerator() { return this.list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return this.list.GetEnumerator(); }
    }

    public class UltraGridCell
    {
        internal UltraGridCell(UltraGridRow row, UltraGridColumn column) { this.Row = row; this.Column = column; }
        public UltraGridRow Row { get; private set; }
        public UltraGridColumn Column { get; private set; }

        public object Value
        {
            get { return this.Row.ListObject[this.Column.Key]; }
            set { this.Row.ListObject[this.Column.Key] = value ?? DBNull.Value; }
        }

        public string Text { get { return Convert.ToString(this.Value, CultureInfo.CurrentCulture); } }
    }

    public class CellsCollection
    {
        private readonly UltraGridRow row;
        internal CellsCollection(UltraGridRow row) { this.row = row; }

        /// <summary>The cell of the column of that key; an unknown key throws.</summary>
        public UltraGridCell this[string key] { get { return new UltraGridCell(this.row, this.row.Band.Columns[key]); } }
        public UltraGridCell this[int index] { get { return new UltraGridCell(this.row, this.row.Band.Columns[index]); } }
        public int Count { get { return this.row.Band.Columns.Count; } }
    }

    public class UltraGridRow
    {
        internal UltraGridRow(UltraGridBand band, DataRowView rowView)
        {
            this.Band = band;
            this.ListObject = rowView;
        }

        public UltraGridBand Band { get; private set; }

        /// <summary>The DataRowView the row shows.</summary>
        public DataRowView ListObject { get; private set; }

        public CellsCollection Cells { get { return new CellsCollection(this); } }

        public int Index { get { return this.Band.Layout.Grid.IndexOfRow(this.ListObject); } }

        public override bool Equals(object obj)
        {
            UltraGridRow other = obj as UltraGridRow;
            // A new UltraGridRow is made on each access to Rows, ActiveRow or an event, so rows
            // are compared by the DataRow they show. The Infragistics grid hands out the same row
            // object each time, so a reference comparison that works there fails here.
            return other != null && other.ListObject != null && this.ListObject != null && other.ListObject.Row == this.ListObject.Row;
        }

        public override int GetHashCode() { return this.ListObject == null ? 0 : this.ListObject.Row.GetHashCode(); }
    }

    /// <summary>The visible rows (after filtering), in the order shown.</summary>
    public class RowsCollection : IEnumerable<UltraGridRow>
    {
        private readonly UltraGrid grid;
        internal RowsCollection(UltraGrid grid) { this.grid = grid; }

        /// <summary>
        /// Rows holds only the rows the filter lets through. In the Infragistics grid, filtered-out
        /// rows stay in Rows, marked as filtered out, and are hidden rather than removed.
        /// </summary>
        public int Count { get { return this.grid.View == null ? 0 : this.grid.View.Count; } }
        public UltraGridRow this[int index] { get { return new UltraGridRow(this.grid.DisplayLayout.Bands[0], this.grid.View[index]); } }

        public IEnumerator<UltraGridRow> GetEnumerator()
        {
            for (int i = 0; i < this.Count; i++) yield return this[i];
        }

        IEnumerator IEnumerable.GetEnumerator() { return this.GetEnumerator(); }
    }

    /// <summary>The element of one column header.</summary>
    public class HeaderUIElement : UIElement
    {
        public HeaderUIElement(UIElement parent, ColumnHeader header) : base(parent) { this.Header = header; }
        public ColumnHeader Header { get; private set; }
    }

    /// <summary>The element of one row.</summary>
    public class RowUIElement : UIElement
    {
        public RowUIElement(UIElement parent, UltraGridRow row) : base(parent) { this.Row = row; }
        public UltraGridRow Row { get; private set; }
    }

    /// <summary>The element of one cell (inside its row's element).</summary>
    public class CellUIElement : UIElement
    {
        public CellUIElement(UIElement parent, UltraGridCell cell) : base(parent) { this.Cell = cell; }
        public UltraGridCell Cell { get; private set; }
    }

    public class InitializeLayoutEventArgs : EventArgs
    {
        public InitializeLayoutEventArgs(UltraGridLayout layout) { this.Layout = layout; }
        public UltraGridLayout Layout { get; private set; }
    }

    public delegate void InitializeLayoutEventHandler(object sender, InitializeLayoutEventArgs e);

    public class DoubleClickRowEventArgs : EventArgs
    {
        public DoubleClickRowEventArgs(UltraGridRow row) { this.Row = row; }
        public UltraGridRow Row { get; private set; }
    }

    public delegate void DoubleClickRowEventHandler(object sender, DoubleClickRowEventArgs e);

    /// <summary>The grid.</summary>
    public class UltraGrid : Control, ISupportInitialize
    {
        private readonly DataGridView view = new DataGridView();
        private readonly UltraGridLayout layout;
        private readonly RowsCollection rows;
        private object dataSource;
        private DataView dataView;
        private DataRowView activeRow;

        public UltraGrid()
        {
            this.layout = new UltraGridLayout(this);
            this.rows = new RowsCollection(this);
            this.view.Dock = DockStyle.Fill;
            this.view.AutoGenerateColumns = false;
            this.view.AllowUserToAddRows = false;
            this.view.MultiSelect = false;
            this.view.Name = "Rows";
            this.Controls.Add(this.view);
            this.view.MouseMove += (s, e) => this.TrackElement(e.Location);
            this.view.MouseDown += (s, e) => this.TrackElement(e.Location);
            this.view.CellMouseDown += this.OnViewCellMouseDown;
            this.view.CellDoubleClick += this.OnViewCellDoubleClick;
            this.view.MouseClick += (s, e) => this.OnMouseClick(e);
            this.view.DataBindingComplete += (s, e) => this.ShowActiveRow();
            this.view.KeyUp += (s, e) => { if (this.view.CurrentRow != null) this.activeRow = this.view.CurrentRow.DataBoundItem as DataRowView; };
        }

        public UltraGridLayout DisplayLayout { get { return this.layout; } }

        /// <summary>The shown rows (after filtering).</summary>
        public RowsCollection Rows { get { return this.rows; } }

        internal DataView View { get { return this.dataView; } }

        public event InitializeLayoutEventHandler InitializeLayout;
        public event DoubleClickRowEventHandler DoubleClickRow;

        /// <summary>A DataTable, DataView or DataSet (its first table).</summary>
        public object DataSource
        {
            get { return this.dataSource; }
            set
            {
                this.dataSource = value;
                this.activeRow = null;
                DataView dv = value as DataView;
                DataTable table = value as DataTable;
                DataSet ds = value as DataSet;
                // A DataSet shows only its first table here, as band 0, while the Infragistics
                // grid binds the whole DataSet and shows related tables as child bands. A source
                // that is not a DataView, DataTable or DataSet gives no view and no bands in this
                // stub, though the Infragistics grid binds other lists too.
                if (ds != null && ds.Tables.Count > 0) table = ds.Tables[0];
                if (dv == null && table != null) dv = new DataView(table);
                this.dataView = dv;
                this.BuildLayout();
            }
        }

        /// <summary>The row the user last clicked or selected; null when there is none.</summary>
        public UltraGridRow ActiveRow
        {
            get
            {
                if (this.activeRow == null || this.dataView == null || this.IndexOfRow(this.activeRow) < 0) return null;
                return new UltraGridRow(this.layout.Bands[0], this.activeRow);
            }
            set
            {
                this.activeRow = value == null ? null : value.ListObject;
                this.ShowActiveRow();
            }
        }

        internal int IndexOfRow(DataRowView rowView)
        {
            if (this.dataView == null || rowView == null) return -1;
            for (int i = 0; i < this.dataView.Count; i++)
                if (this.dataView[i].Row == rowView.Row) return i;
            return -1;
        }

        private void BuildLayout()
        {
            this.view.DataSource = null;
            this.view.Columns.Clear();
            this.layout.Bands.Clear();
            if (this.dataView == null) return;
            UltraGridBand band = new UltraGridBand(this.layout);
            this.layout.Bands.Add(band);
            foreach (DataColumn dc in this.dataView.Table.Columns)
            {
                UltraGridColumn column = new UltraGridColumn(band, dc);
                DataGridViewColumn vc = dc.DataType == typeof(bool) ? (DataGridViewColumn)new DataGridViewCheckBoxColumn() : new DataGridViewTextBoxColumn();
                vc.Name = dc.ColumnName;
                vc.DataPropertyName = dc.ColumnName;
                vc.ValueType = dc.DataType;
                column.View = vc;
                this.view.Columns.Add(vc);
                band.Columns.Add(column);
                column.Apply();
            }
            this.view.DataSource = this.dataView;
            InitializeLayoutEventHandler h = this.InitializeLayout;
            if (h != null) h(this, new InitializeLayoutEventArgs(this.layout));
            this.ApplyLayout();
        }

        internal void ApplyLayout()
        {
            UltraGridOverride o = this.layout.Override;
            bool rowSelect = o.CellClickAction == CellClickAction.RowSelect;
            this.view.ReadOnly = rowSelect || o.AllowUpdate == DefaultableBoolean.False;
            this.view.SelectionMode = rowSelect ? DataGridViewSelectionMode.FullRowSelect : DataGridViewSelectionMode.RowHeaderSelect;
            this.view.AllowUserToDeleteRows = o.AllowDelete != DefaultableBoolean.False;
            // Adding rows stays off whatever Override.AllowAddNew holds, so that setting has no
            // effect in this stub. The Infragistics grid shows an add row for the template and
            // fixed add-row values.
            this.view.AllowUserToAddRows = false;
            this.view.RowHeadersVisible = o.RowSelectors != DefaultableBoolean.False;
            // Only ResizeAllColumns changes column sizing here. ExtendLastColumn leaves the
            // columns as they are, whereas the Infragistics grid widens the last column to fill
            // the space.
            this.view.AutoSizeColumnsMode = this.layout.AutoFitStyle == AutoFitStyle.ResizeAllColumns ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
            // Only HeaderClickAction.Select turns sorting off here. The external sort values still
            // sort the rows in this stub, while in the Infragistics grid they only show the sort
            // indicator and leave the sorting to the application.
            DataGridViewColumnSortMode sort = o.HeaderClickAction == HeaderClickAction.Select ? DataGridViewColumnSortMode.NotSortable : DataGridViewColumnSortMode.Automatic;
            foreach (DataGridViewColumn c in this.view.Columns) c.SortMode = sort;
            foreach (UltraGridBand b in this.layout.Bands)
                foreach (UltraGridColumn c in b.Columns) c.Apply();
        }

        internal void ApplyFilter(string rowFilter)
        {
            if (this.dataView == null) return;
            this.dataView.RowFilter = rowFilter;
            this.ShowActiveRow();
        }

        /// <summary>Moves the view's current row to the active row (or to none).</summary>
        private void ShowActiveRow()
        {
            int index = this.IndexOfRow(this.activeRow);
            if (index < 0) this.activeRow = null;
            if (this.view.Rows.Count == 0 || this.view.Columns.Count == 0) return;
            this.view.ClearSelection();
            if (index < 0 || index >= this.view.Rows.Count)
            {
                this.view.CurrentCell = null;
                return;
            }
            DataGridViewColumn first = null;
            foreach (DataGridViewColumn c in this.view.Columns)
                if (c.Visible && (first == null || c.DisplayIndex < first.DisplayIndex)) first = c;
            if (first != null) this.view.CurrentCell = this.view.Rows[index].Cells[first.Index];
            this.view.Rows[index].Selected = true;
        }

        private UltraGridColumn ColumnOf(int viewColumnIndex)
        {
            if (this.layout.Bands.Count == 0 || viewColumnIndex < 0) return null;
            return this.layout.Bands[0].Columns[this.view.Columns[viewColumnIndex].Name];
        }

        private UltraGridRow RowOf(int viewRowIndex)
        {
            if (viewRowIndex < 0 || viewRowIndex >= this.view.Rows.Count) return null;
            DataRowView rv = this.view.Rows[viewRowIndex].DataBoundItem as DataRowView;
            return rv == null ? null : new UltraGridRow(this.layout.Bands[0], rv);
        }

        /// <summary>Keeps the element under point (a column header, a cell in its row, or the grid) as LastElementEntered.</summary>
        private void TrackElement(Point point)
        {
            DataGridView.HitTestInfo hit = this.view.HitTest(point.X, point.Y);
            UIElement element = this.layout.UIElement;
            UltraGridColumn column = this.ColumnOf(hit.ColumnIndex);
            if (hit.Type == DataGridViewHitTestType.ColumnHeader && column != null)
                element = new HeaderUIElement(this.layout.UIElement, column.Header);
            else if (hit.Type == DataGridViewHitTestType.Cell || hit.Type == DataGridViewHitTestType.RowHeader)
            {
                UltraGridRow row = this.RowOf(hit.RowIndex);
                if (row != null)
                {
                    element = new RowUIElement(this.layout.UIElement, row);
                    if (column != null) element = new CellUIElement(element, new UltraGridCell(row, column));
                }
            }
            this.layout.UIElement.LastElementEntered = element;
        }

        private void OnViewCellMouseDown(object sender, DataGridViewCellMouseEventArgs e)
        {
            UltraGridRow row = this.RowOf(e.RowIndex);
            if (row != null) this.activeRow = row.ListObject;
        }

        private void OnViewCellDoubleClick(object sender, DataGridViewCellEventArgs e)
        {
            UltraGridRow row = this.RowOf(e.RowIndex);
            if (row == null) return;
            this.activeRow = row.ListObject;
            DoubleClickRowEventHandler h = this.DoubleClickRow;
            if (h != null) h(this, new DoubleClickRowEventArgs(row));
        }

        /// <summary>The visible columns in the order shown.</summary>
        internal List<UltraGridColumn> VisibleColumnsInOrder()
        {
            List<UltraGridColumn> list = new List<UltraGridColumn>();
            if (this.layout.Bands.Count == 0) return list;
            foreach (UltraGridColumn c in this.layout.Bands[0].Columns)
                if (!c.Hidden) list.Add(c);
            list.Sort((a, b) => (a.View == null ? 0 : a.View.DisplayIndex).CompareTo(b.View == null ? 0 : b.View.DisplayIndex));
            return list;
        }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { this.ApplyLayout(); }
    }
}
