// Stand-in for the commercial Janus.Windows.GridEX.GridEX grid and its GridEXDropDown list: a
// UserControl hosting a DataGridView that shows the rows of the bound list (columns from the data
// when no layout is given), with sorting, filtering, format conditions, editing and the grid's events.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace Janus.Windows.GridEX
{
    /// <summary>The engine shared by GridEX and GridEXDropDown.</summary>
    [ToolboxItem(false)]
    public class GridEXControlBase : UserControl, ISupportInitialize
    {
        internal readonly DataGridView View;
        private object dataSource;
        private string dataMember = "";
        private IList list;
        private PropertyDescriptorCollection properties;
        private readonly List<GridEXRow> rows = new List<GridEXRow>();
        private bool filling;
        private readonly Dictionary<object, Dictionary<GridEXColumn, object>> unbound = new Dictionary<object, Dictionary<GridEXColumn, object>>();
        private int lastRowCount;
        private bool leaveCell;
        /// <summary>True while the stand-in moves the current row: the Scroll Mono's grid raises then is no user's.</summary>
        private bool moving;
        private InheritableBoolean allowEdit = InheritableBoolean.Default;
        private InheritableBoolean columnHeaders = InheritableBoolean.Default;
        private bool columnAutoResize;

        /// <summary>
        /// The view; Mono's grid moves to its first row when its window is made or it joins a form, so it is put back on
        /// the current row, quietly; and it raises Scroll when it is resized, which is not passed on (nor the one it raises when the
        /// stand-in moves the current row).
        /// </summary>
        private class GridView : DataGridView
        {
            private readonly GridEXControlBase grid;
            public GridView(GridEXControlBase grid) { this.grid = grid; }

            protected override void OnHandleCreated(EventArgs e) { KeepRow(() => base.OnHandleCreated(e)); }

            /// <summary>True while Mono's grid resizes: the Scroll it raises then is no user's.</summary>
            internal bool Resizing { get; private set; }
            protected override void OnResize(EventArgs e) { Resizing = true; try { base.OnResize(e); } finally { Resizing = false; } }
            protected override void OnBindingContextChanged(EventArgs e) { KeepRow(() => base.OnBindingContextChanged(e)); }

            private readonly System.Threading.Thread thread = System.Threading.Thread.CurrentThread;

            /// <summary>
            /// Only the grid's own thread moves the row back: the finalizer that tears down a form never disposed (Mono's
            /// Form.Dispose(false) unparents it, its fonts gone at unload) moves nothing.
            /// </summary>
            private void KeepRow(Action rebind)
            {
                int row = grid.Row;
                bool was = grid.filling;
                grid.filling = true;
                try { rebind(); if (System.Threading.Thread.CurrentThread == thread) grid.MoveToPosition(row); }
                finally { grid.filling = was; }
            }
        }

        public GridEXControlBase()
        {
            View = new GridView(this);
            RootTable = new GridEXTable(this);
            Tables = new GridEXTableCollection(this, RootTable);
            SelectedItems = new GridEXSelectedItemCollection(this);
            View.Dock = DockStyle.Fill;
            View.AutoGenerateColumns = false;
            View.AllowUserToAddRows = false;
            View.AllowUserToDeleteRows = false;
            View.RowHeadersVisible = false;
            View.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            View.MultiSelect = false;
            View.BackgroundColor = SystemColors.Window;
            View.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2;
            Controls.Add(View);

            View.CellDoubleClick += (s, e) =>
            {
                if (e.RowIndex < 0) return;
                if (rows[e.RowIndex].RowType == RowType.Record) OnRowDoubleClick(new RowActionEventArgs(rows[e.RowIndex]));
                else if (!signClicked) Toggle(rows[e.RowIndex]);
            };
            View.MouseClick += View_MouseClick;
            View.Paint += View_Paint;
            View.SelectionChanged += (s, e) => { if (!filling) OnSelectionChanged(EventArgs.Empty); };
            View.CurrentCellChanged += (s, e) => { if (!filling) OnCurrentCellChanged(EventArgs.Empty); };
            View.ColumnHeaderMouseClick += View_ColumnHeaderMouseClick;
            View.CellBeginEdit += View_CellBeginEdit;
            // A cell of a column with a drop-down opens its list on a click, as GridEX's drop-down cells do.
            View.CellClick += (s, e) => { if (e.RowIndex >= 0 && e.ColumnIndex >= 0 && this is GridEX && View.Columns[e.ColumnIndex].Tag is GridEXColumn c && c.DropDown != null) View.BeginEdit(false); };
            View.CellEndEdit += View_CellEndEdit;
            View.Scroll += (s, e) => { if (!filling && !moving && !((GridView)View).Resizing) OnScroll(e); };
            // A press on a record row's header makes that row the current one, as a press on one of its cells does.
            View.MouseDown += (s, e) =>
            {
                DataGridView.HitTestInfo hit = View.HitTest(e.X, e.Y);
                if (hit.Type == DataGridViewHitTestType.RowHeader && hit.RowIndex >= 0 && hit.RowIndex < rows.Count && rows[hit.RowIndex].RowType == RowType.Record) MoveToPosition(hit.RowIndex);
            };
            View.MouseDown += (s, e) => OnMouseDown(e);
            View.MouseUp += (s, e) => OnMouseUp(e);
            View.MouseMove += (s, e) => OnMouseMove(e);
            View.Click += (s, e) => OnClick(e);
            View.DoubleClick += (s, e) => OnDoubleClick(e);
            View.KeyDown += (s, e) => OnKeyDown(e);
            View.KeyUp += (s, e) => OnKeyUp(e);
            View.KeyPress += (s, e) => OnKeyPress(e);
            View.GotFocus += (s, e) => OnGotFocus(e);
            View.LostFocus += (s, e) => OnLostFocus(e);
            View.DataError += (s, e) => { e.ThrowException = false; };
        }

        #region Events
        public event RowActionEventHandler RowDoubleClick;
        public event RowLoadEventHandler LoadingRow;
        public event RowLoadEventHandler FormattingRow;
        public event EventHandler SelectionChanged;
        public event EventHandler CurrentCellChanged;
        public event EventHandler RowCountChanged;
        public event EventHandler SortKeysChanged;
        /// <summary>
        /// Raised by the filter row when the user applies its filter, never by a FilterCondition set
        /// in code (handlers set one themselves); the stand-in shows no filter row, so it stays quiet.
        /// </summary>
#pragma warning disable 67
        public event EventHandler FilterApplied;
#pragma warning restore 67
        public event ColumnActionEventHandler ColumnHeaderClick;
        public event ColumnActionEventHandler CellEdited;
        public event EditingCellEventHandler EditingCell;

        protected virtual void OnRowDoubleClick(RowActionEventArgs e) { RowDoubleClick?.Invoke(this, e); }
        protected virtual void OnSelectionChanged(EventArgs e) { SelectionChanged?.Invoke(this, e); }
        protected virtual void OnCurrentCellChanged(EventArgs e) { CurrentCellChanged?.Invoke(this, e); }
        #endregion

        #region Data
        /// <summary>The list shown: a DataTable, DataView, DataSet (with DataMember) or any IList/IListSource.</summary>
        public object DataSource
        {
            get { return dataSource; }
            set { SetDataBinding(value, dataMember); }
        }

        public void SetDataBinding(object source, string member)
        {
            IBindingList old = list as IBindingList;
            if (old != null) old.ListChanged -= List_ListChanged;
            dataSource = source;
            dataMember = member ?? "";
            ReadList();
            IBindingList bl = list as IBindingList;
            if (bl != null) bl.ListChanged += List_ListChanged;
            unbound.Clear();
            Refetch();
        }

        /// <summary>A disposed grid no longer listens to its list (a change made later must not reach it).</summary>
        protected override void Dispose(bool disposing)
        {
            IBindingList bl = list as IBindingList;
            if (disposing && bl != null) bl.ListChanged -= List_ListChanged;
            base.Dispose(disposing);
        }

        /// <summary>Gets the list behind the data source and the members of its items.</summary>
        private void ReadList()
        {
            list = dataSource == null ? null : ListBindingHelper.GetList(dataSource, dataMember) as IList;
            if (list == null && dataSource is IEnumerable && !(dataSource is string))
            {
                ArrayList copy = new ArrayList();
                foreach (object o in (IEnumerable)dataSource) copy.Add(o);
                list = copy;
            }
            properties = null;
            if (list is ITypedList) properties = ((ITypedList)list).GetItemProperties(null);
            else if (list != null)
            {
                Type t = ItemType(list);
                if (t != null && t != typeof(object)) properties = TypeDescriptor.GetProperties(t);
                else if (list.Count > 0 && list[0] != null) properties = TypeDescriptor.GetProperties(list[0]);
            }
        }

        /// <summary>The item type a list declares through its most derived typed indexer.</summary>
        private static Type ItemType(IList list)
        {
            Type best = null, declaring = null;
            foreach (System.Reflection.PropertyInfo p in list.GetType().GetProperties())
            {
                if (p.Name != "Item") continue;
                System.Reflection.ParameterInfo[] ps = p.GetIndexParameters();
                if (ps.Length != 1 || ps[0].ParameterType != typeof(int)) continue;
                if (declaring == null || p.DeclaringType.IsSubclassOf(declaring)) { best = p.PropertyType; declaring = p.DeclaringType; }
            }
            return best;
        }

        /// <summary>Shows the list's changes; those made on a worker thread are shown by the grid's own thread.</summary>
        private void List_ListChanged(object sender, ListChangedEventArgs e)
        {
            if (InvokeRequired) { BeginInvoke(new ListChangedEventHandler(List_ListChanged), sender, e); return; }
            if (!filling && e.ListChangedType != ListChangedType.ItemChanged) Refetch();
            else if (e.ListChangedType == ListChangedType.ItemChanged && e.NewIndex >= 0 && e.NewIndex < list.Count) RefreshItem(list[e.NewIndex]);
        }

        /// <summary>Rebuilds the root table's columns from the bound list's members.</summary>
        public void RetrieveStructure(bool includeChildTables) { RetrieveStructure(); }

        public void RetrieveStructure()
        {
            ReadStructure();
            Refetch();
        }

        private List<string> Members()
        {
            List<string> names = new List<string>();
            if (properties != null)
                foreach (PropertyDescriptor pd in properties)
                    if (!typeof(IList).IsAssignableFrom(pd.PropertyType) || pd.PropertyType == typeof(byte[])) names.Add(pd.Name);
            return names;
        }

        /// <summary>True when the columns already made from the data match the bound list's members.</summary>
        private bool SameMembers()
        {
            List<string> have = RootTable.Columns.DataMembers(), want = Members();
            return have.Count == want.Count && have.TrueForAll(want.Contains);
        }

        /// <summary>Columns met before, by key: what the code set on a column (caption, drop-down) stays across data sources.</summary>
        private readonly Dictionary<string, GridEXColumn> knownColumns = new Dictionary<string, GridEXColumn>(StringComparer.OrdinalIgnoreCase);

        private void ReadStructure()
        {
            foreach (GridEXColumn c in RootTable.Columns) if (c.Key != null) knownColumns[c.Key] = c;
            RootTable.Columns.ClearAll();
            RootTable.SortKeys.SetSilently(null);
            foreach (string name in Members())
            {
                GridEXColumn c;
                if (!knownColumns.TryGetValue(name, out c)) c = new GridEXColumn(name) { Caption = properties.Find(name, false).DisplayName };
                RootTable.Columns.AddFromData(c);
            }
            RootTable.UserColumns = false;
            DataRelation relation = ChildRelation();
            if (relation == null) return;
            GridEXTable childTable = RootTable.ChildTables[0];
            foreach (GridEXColumn c in childTable.Columns) if (c.Key != null) knownChildColumns[c.Key] = c;
            childTable.Columns.ClearAll();
            foreach (PropertyDescriptor pd in ((ITypedList)relation.ChildTable.DefaultView).GetItemProperties(null))
            {
                GridEXColumn c;
                if (typeof(IList).IsAssignableFrom(pd.PropertyType)) continue;
                if (!knownChildColumns.TryGetValue(pd.Name, out c)) c = new GridEXColumn(pd.Name) { Caption = pd.DisplayName };
                childTable.Columns.AddFromData(c);
            }
        }

        private readonly Dictionary<string, GridEXColumn> knownChildColumns = new Dictionary<string, GridEXColumn>(StringComparer.OrdinalIgnoreCase);

        /// <summary>On a Hierarchical grid bound to a DataSet table, the relation whose child rows show under each row.</summary>
        private DataRelation ChildRelation()
        {
            DataView view = list as DataView;
            GridEX grid = this as GridEX;
            return grid == null || !grid.Hierarchical || view == null || view.Table == null || view.Table.ChildRelations.Count == 0 ? null : view.Table.ChildRelations[0];
        }

        /// <summary>
        /// Without a layout, a combo's list shows only its display column (the others stay for lookups).
        /// </summary>
        internal void ShowOnlyDisplayColumn(string member)
        {
            if (RootTable.UserColumns || string.IsNullOrEmpty(member)) return;
            bool any = false;
            foreach (GridEXColumn c in RootTable.Columns) if (c.FromData && c.Matches(member)) any = true;
            if (!any) return;
            foreach (GridEXColumn c in RootTable.Columns) if (c.FromData) c.SetVisible(c.Matches(member));
            OnStructureChanged();
        }

        internal PropertyDescriptor Property(GridEXColumn column)
        {
            if (properties == null || column == null || string.IsNullOrEmpty(column.DataMember) || column.Table != null && column.Table != RootTable) return null;
            return properties.Find(column.DataMember, true);
        }

        /// <summary>
        /// A cell's value: one the code wrote that its member could not take (below), else the member's.
        /// A member whose getter throws shows an empty cell; the other cells and rows still show.
        /// </summary>
        internal object ReadValue(object item, GridEXColumn column)
        {
            if (item == null || column == null) return null;
            Dictionary<GridEXColumn, object> values;
            object v;
            if (unbound.TryGetValue(item, out values) && values.TryGetValue(column, out v)) return v;
            PropertyDescriptor pd = column.Table != null && column.Table != RootTable
                ? TypeDescriptor.GetProperties(item).Find(column.DataMember ?? "", true) : Property(column);
            try { return pd == null ? null : pd.GetValue(item); } catch (Exception) { return null; }
        }

        /// <summary>
        /// Writes a cell: into its member when the member takes the value, else (an unbound column, a read-only
        /// member, or display text written over a typed member) the cell keeps it for itself.
        /// </summary>
        internal void WriteValue(GridEXRow row, GridEXColumn column, object value)
        {
            PropertyDescriptor pd = Property(column);
            bool fits = pd != null && !pd.IsReadOnly;
            if (fits && value != null && value != DBNull.Value && !pd.PropertyType.IsInstanceOfType(value))
            {
                Type t = Nullable.GetUnderlyingType(pd.PropertyType) ?? pd.PropertyType;
                try { value = t.IsEnum ? Enum.ToObject(t, value) : Convert.ChangeType(value, t); } catch (Exception) { fits = false; }
            }
            Dictionary<GridEXColumn, object> values;
            if (fits)
            {
                if (value == null && pd.PropertyType.IsValueType && Nullable.GetUnderlyingType(pd.PropertyType) == null && row.DataRow is System.Data.DataRowView) value = DBNull.Value;
                pd.SetValue(row.DataRow, value);
                if (unbound.TryGetValue(row.DataRow, out values)) values.Remove(column);
            }
            else
            {
                if (!unbound.TryGetValue(row.DataRow, out values)) unbound[row.DataRow] = values = new Dictionary<GridEXColumn, object>();
                values[column] = value;
            }
            if (!filling) RefreshRow(row);
        }

        /// <summary>Re-reads the bound list, applying the filter and sort keys; raises RowCountChanged once the rows are counted, then LoadingRow for each row.</summary>
        public void Refetch()
        {
            GridEXRow current = GetRow();
            object currentItem = current == null ? null : current.DataRow;
            string currentGroup = current == null ? null : current.GroupKey;
            if (list is ArrayList && !(dataSource is IList) || properties == null || properties.Count == 0)
            {
                IBindingList bl = list as IBindingList;
                if (bl != null) bl.ListChanged -= List_ListChanged;
                ReadList();
                bl = list as IBindingList;
                if (bl != null) bl.ListChanged += List_ListChanged;
            }
            if (!RootTable.UserColumns && !SameMembers()) ReadStructure();
            // Text written over a member's value shows until the list is read again (LoadingRow may write it anew).
            foreach (Dictionary<GridEXColumn, object> values in unbound.Values)
                foreach (GridEXColumn written in new List<GridEXColumn>(values.Keys)) if (Property(written) != null) values.Remove(written);
            filling = true;
            try
            {
                rows.Clear();
                // The rows' items by their index in the list.
                List<int> items = new List<int>();
                if (list != null)
                    for (int i = 0; i < list.Count; i++)
                        if (FiltersMatch(list[i])) items.Add(i);
                if (RootTable.SortKeys.Count > 0)
                {
                    Comparer<object> byKeys = Comparer<object>.Create((a, b) =>
                    {
                        foreach (GridEXSortKey k in RootTable.SortKeys)
                        {
                            int c = GridEXFilterCondition.CompareValues(ReadValue(a, k.Column), ReadValue(b, k.Column));
                            if (c != 0) return k.SortOrder == SortOrder.Descending ? -c : c;
                        }
                        return 0;
                    });
                    items = System.Linq.Enumerable.ToList(System.Linq.Enumerable.OrderBy(items, x => list[x], byKeys));
                }
                AddRows(items, 0, "", ChildRelation());
                BuildView();
                if (rows.Count != lastRowCount) { lastRowCount = rows.Count; RowCountChanged?.Invoke(this, EventArgs.Empty); }
                int columns = RootTable.Columns.Count;
                foreach (GridEXRow r in rows)
                {
                    if (r.RowType != RowType.Record) continue;
                    LoadingRow?.Invoke(this, new RowLoadEventArgs(r));
                    FormattingRow?.Invoke(this, new RowLoadEventArgs(r));
                    if (RootTable.Columns.Count == columns) RefreshRow(r);
                }
                if (RootTable.Columns.Count != columns) BuildView();
                int again = currentItem == null ? rows.FindIndex(r => currentGroup != null && r.GroupKey == currentGroup) : rows.FindIndex(r => r.DataRow == currentItem
                    || r.DataRow is DataRowView && currentItem is DataRowView && ((DataRowView)r.DataRow).Row == ((DataRowView)currentItem).Row);
                MoveToPosition(again >= 0 ? again : (rows.Count > 0 ? 0 : -1));
            }
            finally { filling = false; }
            Refetched?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// Adds the rows of the items: under the root table's groups one header row for each value of the group's column,
        /// in that column's order, followed by its rows while it is open; a Hierarchical grid's child rows follow their row.
        /// </summary>
        private void AddRows(List<int> items, int level, string parentKey, DataRelation relation)
        {
            if (level < RootTable.Groups.Count)
            {
                GridEXColumn column = RootTable.Groups[level].Column;
                items = System.Linq.Enumerable.ToList(System.Linq.Enumerable.OrderBy(items, x => ReadValue(list[x], column),
                    Comparer<object>.Create(GridEXFilterCondition.CompareValues)));
                for (int i = 0, j; i < items.Count; i = j)
                {
                    object value = ReadValue(list[items[i]], column);
                    for (j = i + 1; j < items.Count && GridEXFilterCondition.CompareValues(ReadValue(list[items[j]], column), value) == 0; j++) { }
                    List<int> members = items.GetRange(i, j - i);
                    string text = Convert.ToString(Display(value));
                    GridEXRow header = new GridEXRow(this, null, rows.Count) { RowType = RowType.GroupHeader, RowIndex = -1, GroupKey = parentKey + "\n" + text, Level = level };
                    header.Caption = column.Caption + ": " + text + " (" + members.Count + (members.Count == 1 ? " item)" : " items)") + Totals(members);
                    rows.Add(header);
                    if (header.Expanded) AddRows(members, level + 1, header.GroupKey, relation);
                }
                return;
            }
            foreach (int index in items)
            {
                object item = list[index];
                GridEXRow r = new GridEXRow(this, item, rows.Count) { RowIndex = index };
                rows.Add(r);
                if (relation != null && item is DataRowView)
                    foreach (DataRowView child in ((DataRowView)item).CreateChildView(relation))
                        rows.Add(new GridEXRow(this, child, rows.Count) { Table = RootTable.ChildTables[0], Parent = r });
            }
        }

        /// <summary>The root table's group header totals over a group's rows: each sums its column over the rows that meet its filter.</summary>
        private string Totals(List<int> members)
        {
            string text = "";
            foreach (GridEXGroupHeaderTotal t in RootTable.GroupHeaderTotals)
            {
                decimal sum = 0;
                bool any = false;
                foreach (int m in members)
                {
                    if (t.FilterCondition != null && !t.FilterCondition.Evaluate(this, list[m])) continue;
                    any = true;
                    object v = ReadValue(list[m], t.Column);
                    if (v != null && v != DBNull.Value) sum += Convert.ToDecimal(v);
                }
                if (any) text += t.TotalPrefix + sum + t.TotalSuffix;
            }
            return text;
        }

        /// <summary>Open or closed by key (a header's value after those of the headers above it); ExpandRecords and CollapseRecords set all.</summary>
        private readonly Dictionary<string, bool> groupsOpen = new Dictionary<string, bool>();
        private bool? allGroupsOpen;

        /// <summary>A group not opened or closed yet is closed when the grid's GroupMode is Collapsed, else open.</summary>
        internal bool IsGroupOpen(string key)
        {
            bool open;
            if (groupsOpen.TryGetValue(key, out open)) return open;
            return allGroupsOpen ?? !(this is GridEX && ((GridEX)this).GroupMode == GroupMode.Collapsed);
        }

        internal void SetGroupOpen(string key, bool open)
        {
            if (IsGroupOpen(key) == open) return;
            groupsOpen[key] = open;
            if (!filling) Refetch();
        }

        internal virtual void OnGroupsChanged() { Refetch(); }

        /// <summary>A click on a group header's sign opens or closes it (a double click on the rest of the header does too).</summary>
        private bool signClicked;
        private void View_MouseClick(object sender, MouseEventArgs e)
        {
            if (e.Clicks != 1) return;
            DataGridView.HitTestInfo hit = View.HitTest(e.X, e.Y);
            signClicked = hit.RowIndex >= 0 && hit.RowIndex < rows.Count && rows[hit.RowIndex].RowType == RowType.GroupHeader
                && e.X < View.GetRowDisplayRectangle(hit.RowIndex, false).X + HeaderIndent(rows[hit.RowIndex]) + 24;
            if (signClicked) Toggle(rows[hit.RowIndex]);
        }

        /// <summary>Opens or closes a group once the grid's mouse event is done with its rows.</summary>
        private void Toggle(GridEXRow header) { BeginInvoke(new Action(() => header.Expanded = !header.Expanded)); }

        private int HeaderIndent(GridEXRow header) { return (View.RowHeadersVisible ? View.RowHeadersWidth : 0) + 4 + 16 * header.Level; }

        /// <summary>Draws each group header shown across its row: its sign, the column's caption, the value, the count and the totals.</summary>
        private void View_Paint(object sender, PaintEventArgs e)
        {
            GridEX grid = this as GridEX;
            Color back = grid != null && !grid.GroupRowFormatStyle.BackColor.IsEmpty ? grid.GroupRowFormatStyle.BackColor : SystemColors.ControlLight;
            foreach (GridEXRow r in rows)
            {
                if (r.RowType != RowType.GroupHeader || r.Position >= View.Rows.Count) continue;
                Rectangle b = View.GetRowDisplayRectangle(r.Position, false);
                if (b.Height == 0) continue;
                bool selected = View.Rows[r.Position].Selected;
                using (SolidBrush brush = new SolidBrush(selected ? SystemColors.Highlight : back)) e.Graphics.FillRectangle(brush, b.X, b.Y, b.Width, b.Height - 1);
                Rectangle text = new Rectangle(b.X + HeaderIndent(r), b.Y, Math.Max(b.Width - HeaderIndent(r), 0), b.Height);
                TextRenderer.DrawText(e.Graphics, (r.Expanded ? "[-]  " : "[+]  ") + r.Caption, View.Font, text, selected ? SystemColors.HighlightText : SystemColors.ControlText,
                    TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
            }
        }

        /// <summary>
        /// A table's filter whose column the row has is met by the row itself, whatever key named the table; any other
        /// (a child table's) keeps the rows with a child that meets it: an item of one of the row's lists whose items
        /// have the filter's column. An empty text matches all there.
        /// </summary>
        private bool FiltersMatch(object item)
        {
            foreach (GridEXTable t in Tables)
            {
                GridEXFilterCondition f = t.FilterCondition;
                if (f == null || f.Column == null) continue;
                if (TypeDescriptor.GetProperties(item).Find(f.Column.DataMember ?? "", true) != null)
                {
                    if (!f.Evaluate(this, item)) return false;
                    continue;
                }
                if (Equals(f.Value1, "")) continue;
                bool any = false;
                foreach (PropertyDescriptor pd in TypeDescriptor.GetProperties(item))
                {
                    if (any || pd.PropertyType == typeof(string) || !typeof(IEnumerable).IsAssignableFrom(pd.PropertyType)) continue;
                    IEnumerable children;
                    try { children = pd.GetValue(item) as IEnumerable; } catch (Exception) { continue; }
                    if (children == null) continue;
                    foreach (object child in children)
                    {
                        PropertyDescriptor cp = child == null ? null : TypeDescriptor.GetProperties(child).Find(f.Column.DataMember, true);
                        if (cp == null) break;
                        object v;
                        try { v = cp.GetValue(child); } catch (Exception) { v = null; }
                        if (GridEXFilterCondition.Compare(v, f.ConditionOperator, f.Value1)) { any = true; break; }
                    }
                }
                if (!any) return false;
            }
            return true;
        }

        /// <summary>Raised once the rows are read again (a combo follows its chosen row).</summary>
        internal event EventHandler Refetched;

        private void BuildView()
        {
            View.Rows.Clear();
            View.Columns.Clear();
            foreach (GridEXColumn c in RootTable.Columns)
            {
                DataGridViewTextBoxColumn vc = new DataGridViewTextBoxColumn();
                vc.HeaderText = c.Caption;
                vc.Visible = c.Visible;
                vc.Width = c.Width;
                vc.SortMode = DataGridViewColumnSortMode.Programmatic;
                vc.Tag = c;
                // A read-only member's cell is still entered where the code handles EditingCell (it picks the value itself).
                vc.ReadOnly = RootTable.FromLayout ? !c.Edit : Property(c) != null && Property(c).IsReadOnly && EditingCell == null && c.DropDown == null;
                View.Columns.Add(vc);
                // A grid that fills its width still keeps each caption readable; a wide list scrolls sideways.
                vc.MinimumWidth = Math.Max(vc.MinimumWidth, TextRenderer.MeasureText(vc.HeaderText ?? "", View.ColumnHeadersDefaultCellStyle.Font ?? View.Font).Width + 10);
            }
            View.ColumnHeadersVisible = columnHeaders != InheritableBoolean.False;
            View.AutoSizeColumnsMode = columnAutoResize ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
            View.ReadOnly = allowEdit == InheritableBoolean.False;
            foreach (GridEXSortKey k in RootTable.SortKeys)
            {
                int i = RootTable.Columns.IndexOf(k.Column);
                if (i >= 0) View.Columns[i].HeaderCell.SortGlyphDirection = k.SortOrder == SortOrder.Descending ? System.Windows.Forms.SortOrder.Descending : System.Windows.Forms.SortOrder.Ascending;
            }
            if (View.Columns.Count == 0) return;
            foreach (GridEXRow r in rows) View.Rows.Add(Values(r));
            foreach (GridEXRow r in rows) PaintRow(r);
        }

        private object[] Values(GridEXRow r)
        {
            object[] values = new object[RootTable.Columns.Count];
            if (r.RowType == RowType.GroupHeader) return values;
            if (r.Table != RootTable)
            {
                // A child row shows its table's i-th shown column under the root's i-th shown column, indented.
                List<GridEXColumn> shown = new List<GridEXColumn>();
                foreach (GridEXColumn c in r.Table.Columns) if (c.Visible) shown.Add(c);
                for (int i = 0, k = 0; i < values.Length && k < shown.Count; i++)
                    if (RootTable.Columns[i].Visible) values[i] = (k == 0 ? "    " : "") + Convert.ToString(Display(ReadValue(r.DataRow, shown[k++])));
                return values;
            }
            for (int i = 0; i < values.Length; i++) values[i] = Display(ReadValue(r.DataRow, RootTable.Columns[i]));
            return values;
        }

        private static object Display(object v) { return v == null || v == DBNull.Value ? "" : v; }

        internal void RefreshRow(GridEXRow r)
        {
            if (r.Position < 0 || r.Position >= View.Rows.Count || View.Columns.Count != RootTable.Columns.Count) return;
            object[] values = Values(r);
            bool was = filling;
            filling = true;
            try { for (int i = 0; i < values.Length; i++) View.Rows[r.Position].Cells[i].Value = values[i]; }
            finally { filling = was; }
            PaintRow(r);
        }

        /// <summary>Shows the bound objects' current values again (rows, order and current row stay), then repaints.</summary>
        public override void Refresh()
        {
            if (InvokeRequired) { BeginInvoke(new Action(Refresh)); return; }
            if (ChildRelation() != null) Refetch();
            foreach (GridEXRow r in rows) RefreshRow(r);
            base.Refresh();
        }

        private void RefreshItem(object item)
        {
            GridEXRow r = rows.Find(x => x.DataRow == item);
            if (r != null) RefreshRow(r);
        }

        /// <summary>Applies the table's format conditions and the row's own style to its cells.</summary>
        private void PaintRow(GridEXRow r)
        {
            if (r.Position >= View.Rows.Count) return;
            DataGridViewCellStyle style = View.Rows[r.Position].DefaultCellStyle;
            Janus.Windows.Common.FormatStyleBase applied = r.RowStyle;
            if (r.RowType == RowType.Record)
                foreach (GridEXFormatCondition fc in RootTable.FormatConditions)
                    if (fc.Column != null && r.Table == RootTable && GridEXFilterCondition.Compare(ReadValue(r.DataRow, fc.Column), fc.ConditionOperator, fc.Value1))
                        applied = fc.FormatStyle;
            if (applied == null) return;
            if (!applied.ForeColor.IsEmpty) style.ForeColor = applied.ForeColor;
            if (!applied.BackColor.IsEmpty) style.BackColor = applied.BackColor;
            Font f = applied.ApplyTo(Font);
            if (f != null && f != Font) style.Font = f;
        }
        #endregion

        #region Columns, sorting, filtering
        public GridEXTable RootTable { get; private set; }
        public GridEXTableCollection Tables { get; private set; }

        /// <summary>Shows changed columns or conditions without re-reading the list; the current row stays, so no selection change is raised.</summary>
        internal void OnStructureChanged()
        {
            if (filling) return;
            GridEXRow current = GetRow();
            filling = true;
            try { BuildView(); if (current != null) MoveToPosition(current.Position); }
            finally { filling = false; }
        }

        internal void OnSortKeysChanged()
        {
            Refetch();
            SortKeysChanged?.Invoke(this, EventArgs.Empty);
        }

        internal void OnFilterChanged() { Refetch(); }

        public void RemoveFilters() { RootTable.FilterCondition = null; }

        private void View_ColumnHeaderMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            GridEXColumn c = View.Columns[e.ColumnIndex].Tag as GridEXColumn;
            if (c == null || InGroupByBox(Control.MousePosition)) return;
            ColumnHeaderClick?.Invoke(this, new ColumnActionEventArgs(c));
            SortOrder order = SortOrder.Ascending;
            if (RootTable.SortKeys.Count > 0 && RootTable.SortKeys[0].Column == c && RootTable.SortKeys[0].SortOrder == SortOrder.Ascending)
                order = SortOrder.Descending;
            RootTable.SortKeys.SetSilently(new GridEXSortKey(c, order));
            OnSortKeysChanged();
        }

        /// <summary>
        /// Cells are edited when AllowEdit is True, or when it is left at Default and the code handles
        /// cell edits (the layouts that set it per grid don't ship).
        /// </summary>
        private void View_CellBeginEdit(object sender, DataGridViewCellCancelEventArgs e)
        {
            GridEXColumn c = View.Columns[e.ColumnIndex].Tag as GridEXColumn;
            if (rows[e.RowIndex].RowType == RowType.GroupHeader || allowEdit == InheritableBoolean.False || RootTable.FromLayout && (c == null || !c.Edit)
                || (allowEdit == InheritableBoolean.Default && !RootTable.FromLayout && EditingCell == null && CellEdited == null && (c == null || c.DropDown == null)))
            {
                e.Cancel = true;
                return;
            }
            EditingCellEventArgs args = new EditingCellEventArgs(c, ReadValue(rows[e.RowIndex].DataRow, c));
            leaveCell = false;
            EditingCell?.Invoke(this, args);
            e.Cancel = args.Cancel || leaveCell;
            // A column with a drop-down is edited by picking one of its rows.
            if (!e.Cancel && c != null && c.DropDown != null && this is GridEX) { e.Cancel = true; ((GridEX)this).PickFromDropDown(c, e.RowIndex, e.ColumnIndex); }
        }

        private void View_CellEndEdit(object sender, DataGridViewCellEventArgs e)
        {
            if (filling || e.RowIndex < 0 || e.RowIndex >= rows.Count) return;
            GridEXColumn c = View.Columns[e.ColumnIndex].Tag as GridEXColumn;
            object v = View.Rows[e.RowIndex].Cells[e.ColumnIndex].Value;
            if (v is string && ((string)v).Length == 0) v = null;
            WriteValue(rows[e.RowIndex], c, v);
            CellEdited?.Invoke(this, new ColumnActionEventArgs(c));
        }
        #endregion

        #region Rows and navigation
        public int RowCount { get { return rows.Count; } }

        /// <summary>The current row, or Nothing when the grid has none.</summary>
        public GridEXRow GetRow()
        {
            int p = Row;
            return p >= 0 && p < rows.Count ? rows[p] : null;
        }

        public GridEXRow GetRow(int position) { return position >= 0 && position < rows.Count ? rows[position] : null; }
        public GridEXRow[] GetRows() { return rows.ToArray(); }

        /// <summary>The current row's position; setting it moves the current row.</summary>
        public int Row
        {
            get { return View.CurrentCell == null ? -1 : View.CurrentCell.RowIndex; }
            set { MoveTo(value); }
        }

        /// <summary>The current column's index; -1 leaves the cell (no edit starts or stays in it).</summary>
        public int Col
        {
            get { return View.CurrentCell == null ? -1 : View.CurrentCell.ColumnIndex; }
            set
            {
                if (value < 0) { leaveCell = true; if (View.IsCurrentCellInEditMode) View.EndEdit(); return; }
                int r = Math.Max(Row, 0);
                if (r < View.Rows.Count && value >= 0 && value < View.Columns.Count && View.Columns[value].Visible)
                    View.CurrentCell = View.Rows[r].Cells[value];
            }
        }

        public void MoveTo(int position) { MoveToPosition(position); }
        public void MoveTo(GridEXRow row) { if (row != null) MoveToPosition(row.Position); }
        public void MoveFirst() { MoveToPosition(0); }
        public void MoveLast() { MoveToPosition(rows.Count - 1); }

        private void MoveToPosition(int position)
        {
            if (position < 0 || position >= View.Rows.Count)
            {
                if (position < 0) View.CurrentCell = null;
                return;
            }
            // Mono's grid raises SelectionChanged even when the current row stays: moving to it again is no move.
            if (View.CurrentCell != null && View.CurrentCell.RowIndex == position) return;
            int col = View.CurrentCell != null ? View.CurrentCell.ColumnIndex : -1;
            if (col < 0 || !View.Columns[col].Visible)
                for (col = 0; col < View.Columns.Count && !View.Columns[col].Visible; col++) { }
            if (col < View.Columns.Count)
            {
                moving = true;
                try { View.CurrentCell = View.Rows[position].Cells[col]; }
                finally { moving = false; }
                View.Rows[position].Selected = true;
            }
        }

        public void EnsureVisible() { EnsureVisible(Row); }

        /// <summary>Scrolls so that the row at this position shows.</summary>
        public void EnsureVisible(int r)
        {
            if (r >= 0 && r < View.Rows.Count && !View.Rows[r].Displayed) View.FirstDisplayedScrollingRowIndex = r;
        }

        /// <summary>
        /// Moves to the first row after startRow (-1 = from the top; direction 1 forward, -1 back)
        /// whose value in the column meets the condition. Returns False when none does.
        /// </summary>
        public bool Find(GridEXColumn column, ConditionOperator conditionOperator, object value, int startRow, int direction)
        {
            int step = direction < 0 ? -1 : 1;
            int i = startRow < 0 ? (step > 0 ? 0 : rows.Count - 1) : startRow;
            for (; i >= 0 && i < rows.Count; i += step)
                if (rows[i].RowType == RowType.Record && rows[i].Table == (column.Table ?? RootTable) && GridEXFilterCondition.Compare(ReadValue(rows[i].DataRow, column), conditionOperator, value))
                {
                    MoveToPosition(i);
                    return true;
                }
            return false;
        }

        /// <summary>Sets the value of a column in the current row.</summary>
        public void SetValue(string columnKey, object value) { SetValue(RootTable.Columns[columnKey], value); }
        public void SetValue(int columnIndex, object value) { SetValue(RootTable.Columns[columnIndex], value); }
        public void SetValue(GridEXColumn column, object value)
        {
            GridEXRow r = GetRow();
            if (r != null) WriteValue(r, column, value);
        }

        public object GetValue(string columnKey) { return GetValue(RootTable.Columns[columnKey]); }
        public object GetValue(int columnIndex) { return GetValue(RootTable.Columns[columnIndex]); }
        public object GetValue(GridEXColumn column)
        {
            GridEXRow r = GetRow();
            return r == null ? null : ReadValue(r.DataRow, column);
        }

        public GridEXSelectedItemCollection SelectedItems { get; private set; }

        internal bool IsSelected(int position) { return position >= 0 && position < View.Rows.Count && View.Rows[position].Selected; }

        internal List<int> SelectedPositions()
        {
            List<int> l = new List<int>();
            foreach (DataGridViewRow r in View.SelectedRows) l.Add(r.Index);
            l.Sort();
            return l;
        }

        internal void SelectPosition(int position, bool selected)
        {
            if (position >= 0 && position < View.Rows.Count) View.Rows[position].Selected = selected;
        }

        internal void ClearSelection() { View.ClearSelection(); }

        /// <summary>Closes or opens every group.</summary>
        public void CollapseRecords() { SetAllGroups(false); }
        public void ExpandRecords() { SetAllGroups(true); }

        private void SetAllGroups(bool open)
        {
            groupsOpen.Clear();
            allGroupsOpen = open;
            Refetch();
        }

        /// <summary>Whether a point of the screen is in the grid's group-by box.</summary>
        internal virtual bool InGroupByBox(Point screen) { return false; }
        #endregion

        #region Appearance and behaviour
        public InheritableBoolean AllowEdit
        {
            get { return allowEdit; }
            set { allowEdit = value; View.ReadOnly = value == InheritableBoolean.False; }
        }

        public InheritableBoolean ColumnHeaders
        {
            get { return columnHeaders; }
            set { columnHeaders = value; View.ColumnHeadersVisible = value != InheritableBoolean.False; }
        }

        public bool ColumnAutoResize
        {
            get { return columnAutoResize; }
            set { columnAutoResize = value; View.AutoSizeColumnsMode = value ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None; }
        }

        public SelectionMode SelectionMode
        {
            get { return View.MultiSelect ? SelectionMode.MultipleSelection : SelectionMode.SingleSelection; }
            set { View.MultiSelect = value == SelectionMode.MultipleSelection; }
        }

        public GridLines GridLines { get; set; }
        public string DisplayMember { get; set; }
        public string ValueMember { get; set; }
        public string Key { get; set; }

        public GridEXFormatStyle RowFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle AlternatingRowFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle HeaderFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle SelectedFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle SelectedInactiveFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle FocusCellFormatStyle { get; } = new GridEXFormatStyle();
        public Janus.Windows.Common.ControlStyleSettings ControlStyle { get; } = new Janus.Windows.Common.ControlStyleSettings();
        public GridEXLayoutCollection Layouts { get { return layouts ?? (layouts = new GridEXLayoutCollection(this)); } }
        private GridEXLayoutCollection layouts;

        public GridEXLayout DesignTimeLayout
        {
            get { return designTimeLayout; }
            set { designTimeLayout = value; if (value != null) ApplyLayout(value); }
        }
        private GridEXLayout designTimeLayout;

        /// <summary>Gives the root table the layout's columns (see GridEXLayout); a layout in no form the stand-in reads changes nothing.</summary>
        internal void ApplyLayout(GridEXLayout layout)
        {
            List<GridEXColumn> columns = layout.ReadColumns(this is GridEX ? ((GridEX)this).DropDowns : null);
            if (columns == null) return;
            RootTable.Columns.ClearAll();
            RootTable.SortKeys.SetSilently(null);
            foreach (GridEXColumn c in columns) RootTable.Columns.AddFromLayout(c);
            RootTable.UserColumns = true;
            RootTable.FromLayout = true;
            unbound.Clear();
            Refetch();
        }
        public VisualStyle VisualStyle { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
        #endregion
    }

    /// <summary>The grid: shows the rows of its DataSource (DataTable, DataView or list of objects).</summary>
    public class GridEX : GridEXControlBase
    {
        private bool alternatingColors;
        private bool groupByBoxVisible;
        private readonly FlowLayoutPanel groupByBox = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 30, Visible = false, BackColor = SystemColors.ControlDark, Padding = new Padding(4) };
        private GridEXColumn dragged;

        /// <summary>
        /// The group-by box is a strip above the rows: a column header dragged into it groups the rows by that column, and a
        /// column dragged out of it groups them no more.
        /// </summary>
        public GridEX()
        {
            Controls.Add(groupByBox);
            ShowGroups();
            View.MouseDown += (s, e) =>
            {
                DataGridView.HitTestInfo hit = View.HitTest(e.X, e.Y);
                dragged = groupByBoxVisible && e.Button == MouseButtons.Left && hit.Type == DataGridViewHitTestType.ColumnHeader ? View.Columns[hit.ColumnIndex].Tag as GridEXColumn : null;
            };
            View.MouseUp += (s, e) =>
            {
                GridEXColumn c = dragged;
                dragged = null;
                bool grouped = false;
                foreach (GridEXGroup g in RootTable.Groups) grouped |= g.Column == c;
                if (c != null && !grouped && InGroupByBox(Control.MousePosition)) BeginInvoke(new Action(() => RootTable.Groups.Add(new GridEXGroup(c))));
            };
        }

        public bool GroupByBoxVisible
        {
            get { return groupByBoxVisible; }
            set { groupByBoxVisible = value; groupByBox.Visible = value; }
        }

        internal override bool InGroupByBox(Point screen) { return groupByBoxVisible && groupByBox.RectangleToScreen(groupByBox.ClientRectangle).Contains(screen); }

        internal override void OnGroupsChanged()
        {
            base.OnGroupsChanged();
            ShowGroups();
        }

        /// <summary>Shows the columns grouped by in the box, or how to group when there are none.</summary>
        private void ShowGroups()
        {
            foreach (Control old in new List<Control>(System.Linq.Enumerable.Cast<Control>(groupByBox.Controls))) old.Dispose();
            foreach (GridEXGroup g in RootTable.Groups)
            {
                GridEXGroup group = g;
                Label label = new Label { Text = g.Column.Caption, AutoSize = true, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle, BackColor = SystemColors.Control, Padding = new Padding(2) };
                label.MouseDown += (s, e) => label.Capture = true;
                label.MouseUp += (s, e) => { if (!InGroupByBox(Control.MousePosition)) BeginInvoke(new Action(() => ((IList)RootTable.Groups).Remove(group))); };
                groupByBox.Controls.Add(label);
            }
            if (RootTable.Groups.Count == 0)
                groupByBox.Controls.Add(new Label { Text = "Drag a column header here to group by that column.", AutoSize = true, ForeColor = SystemColors.ControlLightLight, Padding = new Padding(2) });
        }

        public event DropDownHideEventHandler DropDownHide;
        private ContextMenuStrip openList;
        protected virtual void OnDropDownHide(DropDownHideEventArgs e) { DropDownHide?.Invoke(this, e); }

        /// <summary>
        /// Lists the rows of the column's drop-down under the cell (by its DisplayMember, else its first visible column); the row
        /// picked becomes the drop-down's current row, and DropDownHide tells whether one was. Nothing is written to the cell.
        /// </summary>
        internal void PickFromDropDown(GridEXColumn column, int row, int col)
        {
            GridEXDropDown dd = column.DropDown;
            GridEXColumn shown = null;
            foreach (GridEXColumn c in dd.RootTable.Columns)
                if (shown == null && c.Visible || !string.IsNullOrEmpty(dd.DisplayMember) && c.Matches(dd.DisplayMember)) shown = c;
            // One list at a time: the one still open (a second click on a cell) closes.
            if (openList != null) openList.Close();
            ContextMenuStrip list = openList = new ContextMenuStrip();
            foreach (GridEXRow r in dd.GetRows()) list.Items.Add(Convert.ToString(dd.ReadValue(r.DataRow, shown)));
            int picked = -1;
            list.ItemClicked += (s, e) => picked = list.Items.IndexOf(e.ClickedItem);
            list.Closed += (s, e) =>
            {
                if (picked >= 0) dd.MoveTo(picked);
                OnDropDownHide(new DropDownHideEventArgs(column, picked >= 0));
            };
            Rectangle cell = View.GetCellDisplayRectangle(col, row, false);
            list.Show(View, new Point(cell.Left, cell.Bottom));
        }

        public GridEXDropDownCollection DropDowns { get; } = new GridEXDropDownCollection();

        public bool AlternatingColors
        {
            get { return alternatingColors; }
            set
            {
                alternatingColors = value;
                View.AlternatingRowsDefaultCellStyle.BackColor = value ? Color.FromArgb(240, 240, 240) : Color.Empty;
            }
        }

        public InheritableBoolean RowHeaders
        {
            get { return View.RowHeadersVisible ? InheritableBoolean.True : InheritableBoolean.False; }
            set { View.RowHeadersVisible = value == InheritableBoolean.True; }
        }

        public new BorderStyle BorderStyle { get; set; }
        public bool Hierarchical { get; set; }
        public bool RecordNavigator { get; set; }
        public bool RepeatHeaders { get; set; }
        public bool HideColumnsWhenGrouped { get; set; }
        public bool ExpandableGroups { get; set; }
        public bool DynamicFiltering { get; set; }
        public InheritableBoolean TotalRow { get; set; }
        public InheritableBoolean AllowDelete { get; set; }
        public InheritableBoolean AllowAddNew { get; set; }
        public InheritableBoolean TableHeaders { get; set; }
        public GroupMode GroupMode { get; set; }
        public GroupRowVisualStyle GroupRowVisualStyle { get; set; }
        public GroupTotals GroupTotals { get; set; }
        public HideSelection HideSelection { get; set; }
        public FilterMode FilterMode { get; set; }
        public TabKeyBehavior TabKeyBehavior { get; set; }
        public EnterKeyBehavior EnterKeyBehavior { get; set; }
        public UpdateMode UpdateMode { get; set; }
        public FocusStyle FocusStyle { get; set; }
        public GridLineStyle GridLineStyle { get; set; }
        public ThemedArea ThemedAreas { get; set; }
        public Color TreeLineColor { get; set; }
        public Color FlatBorderColor { get; set; }
        public int Indent { get; set; }
        public int GroupIndent { get; set; }
        public int CardSpacing { get; set; }
        public int TableSpacing { get; set; }
        public string FilterRowInfoText { get; set; }
        public GridEXRow FilterRow { get { return null; } }
        public Janus.Windows.Common.ControlStyleSettings EditorsControlStyle { get; } = new Janus.Windows.Common.ControlStyleSettings();
        public Janus.Windows.Common.VisualStyleAreaSettings VisualStyleAreas { get; } = new Janus.Windows.Common.VisualStyleAreaSettings();
        public GridEXFormatStyle FilterRowFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle GroupRowFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle GroupTotalRowFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle TotalRowFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle TableHeaderFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle GroupByBoxInfoFormatStyle { get; } = new GridEXFormatStyle();
        public GridEXFormatStyle NewRowFormatStyle { get; } = new GridEXFormatStyle();
    }

    /// <summary>A drop-down list of a multi-column combo or of a grid column.</summary>
    public class GridEXDropDown : GridEX
    {
        public GridEXDropDown() { }

        public GridEXColumnCollection Columns { get { return RootTable.Columns; } }
        public GridEXSortKeyCollection SortKeys { get { return RootTable.SortKeys; } }
        public GridEXFormatConditionCollection FormatConditions { get { return RootTable.FormatConditions; } }
    }
}
