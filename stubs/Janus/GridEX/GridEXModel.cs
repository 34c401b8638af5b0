// Stand-in for the data model of the commercial Janus.Windows.GridEX grid: tables, columns, rows,
// cells, sort keys, filter and format conditions, layouts and the event arguments the grid raises.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;

namespace Janus.Windows.GridEX
{
    /// <summary>Colours and font of a part of the grid.</summary>
    public class GridEXFormatStyle : Janus.Windows.Common.FormatStyleBase
    {
        public GridEXFormatStyle() { }
    }

    /// <summary>A column of a grid table: bound to DataMember of the row objects, or unbound when no such member exists.</summary>
    public class GridEXColumn
    {
        private string caption;
        private bool visible = true;
        private int width = 100;

        public GridEXColumn() { }
        public GridEXColumn(string key) { Key = key; DataMember = key; }

        internal GridEXTable Table { get; set; }
        internal bool FromData { get; set; }
        public string Key { get; set; }
        public string DataMember { get { return dataMember; } set { dataMember = value; Changed(); } }
        private string dataMember;
        public ColumnType ColumnType { get; set; }
        public EditType EditType { get; set; }
        public GridEXDropDown DropDown { get { return dropDown; } set { dropDown = value; Changed(); } }
        private GridEXDropDown dropDown;
        public SelectableCells SelectableCells { get; set; }
        public GridEXFormatStyle CellStyle { get; } = new GridEXFormatStyle();
        public string Caption { get { return caption ?? Key ?? DataMember; } set { caption = value; Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }
        internal void SetVisible(bool value) { visible = value; }
        public int Width { get { return width; } set { width = value; Changed(); } }
        public int Index { get { return Table == null ? -1 : Table.Columns.IndexOf(this); } }
        /// <summary>In a table given by a layout, whether the user edits the column's cells.</summary>
        internal bool Edit { get; set; }

        private void Changed() { if (Table != null) Table.OnStructureChanged(); }

        internal bool Matches(string name)
        {
            return string.Equals(Key, name, StringComparison.OrdinalIgnoreCase)
                || string.Equals(DataMember, name, StringComparison.OrdinalIgnoreCase);
        }
    }

    /// <summary>The columns of a table, found by position, key or data member.</summary>
    public class GridEXColumnCollection : IEnumerable
    {
        private readonly List<GridEXColumn> list = new List<GridEXColumn>();
        private readonly GridEXTable table;

        internal GridEXColumnCollection(GridEXTable table) { this.table = table; }

        public int Count { get { return list.Count; } }
        /// <summary>The column at this position; layouts don't ship, so a position past the end adds columns up to it.</summary>
        public GridEXColumn this[int index]
        {
            get
            {
                while (index >= list.Count) Add();
                return list[index];
            }
        }

        /// <summary>
        /// The column with this key (or data member). Grid layouts don't ship, so a column the code
        /// names that the data did not produce is added as an unbound column.
        /// </summary>
        public GridEXColumn this[string key]
        {
            get
            {
                foreach (GridEXColumn c in list) if (string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase)) return c;
                foreach (GridEXColumn c in list) if (c.Matches(key)) return c;
                // A layout shows the columns it names: one the code names besides them reads its member unseen.
                GridEXColumn added = new GridEXColumn(key) { Table = table };
                if (table.FromLayout) added.SetVisible(false);
                list.Add(added);
                table.OnStructureChanged();
                return added;
            }
        }

        public GridEXColumn Add() { return Add(new GridEXColumn()); }
        public GridEXColumn Add(string key) { return Add(new GridEXColumn(key)); }
        public GridEXColumn Add(string key, ColumnType type)
        {
            GridEXColumn c = new GridEXColumn(key);
            c.ColumnType = type;
            return Add(c);
        }
        public GridEXColumn Add(GridEXColumn column)
        {
            column.Table = table;
            list.Add(column);
            table.UserColumns = true;
            table.OnStructureChanged();
            return column;
        }

        public bool Contains(string key) { return list.Exists(c => c.Matches(key)); }
        public int IndexOf(GridEXColumn column) { return list.IndexOf(column); }
        internal void ClearAll() { list.Clear(); table.FromLayout = false; }
        internal void AddFromData(GridEXColumn column) { column.Table = table; column.FromData = true; list.Add(column); }
        internal void AddFromLayout(GridEXColumn column) { column.Table = table; list.Add(column); }
        internal List<string> DataMembers() { return list.FindAll(c => c.FromData).ConvertAll(c => c.DataMember); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class GridEXSortKey
    {
        public GridEXSortKey() { }
        public GridEXSortKey(GridEXColumn column, SortOrder sortOrder) { Column = column; SortOrder = sortOrder; }
        public GridEXColumn Column { get; set; }
        public SortOrder SortOrder { get; set; }
    }

    public class GridEXSortKeyCollection : IEnumerable
    {
        private readonly List<GridEXSortKey> list = new List<GridEXSortKey>();
        private readonly GridEXTable table;
        internal GridEXSortKeyCollection(GridEXTable table) { this.table = table; }

        public int Count { get { return list.Count; } }
        public GridEXSortKey this[int index] { get { return list[index]; } }
        public int Add(GridEXSortKey key) { list.Add(key); table.OnSortChanged(); return list.Count - 1; }
        public void Clear() { list.Clear(); table.OnSortChanged(); }
        internal void SetSilently(GridEXSortKey key) { list.Clear(); if (key != null) list.Add(key); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>A condition on a column's value, used to filter rows.</summary>
    public class GridEXFilterCondition
    {
        public GridEXFilterCondition() { }
        public GridEXFilterCondition(GridEXColumn column, ConditionOperator conditionOperator, object value1)
        {
            Column = column; ConditionOperator = conditionOperator; Value1 = value1;
        }
        public GridEXColumn Column { get; set; }
        public ConditionOperator ConditionOperator { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public GridEXColumn ValueColumn1 { get; set; }

        /// <summary>Whether a row's value meets the condition (text conditions compare case-insensitively).</summary>
        internal bool Evaluate(GridEXControlBase grid, object item)
        {
            if (Column == null) return true;
            object v = grid.ReadValue(item, Column);
            object other = ValueColumn1 != null ? grid.ReadValue(item, ValueColumn1) : Value1;
            return Compare(v, ConditionOperator, other);
        }

        internal static bool Compare(object v, ConditionOperator op, object other)
        {
            string sv = Convert.ToString(v) ?? "", so = Convert.ToString(other) ?? "";
            switch (op)
            {
                case ConditionOperator.BeginsWith: return sv.StartsWith(so, StringComparison.OrdinalIgnoreCase);
                case ConditionOperator.Contains: return sv.IndexOf(so, StringComparison.OrdinalIgnoreCase) >= 0;
                case ConditionOperator.Like:
                    return Microsoft.VisualBasic.CompilerServices.LikeOperator.LikeString(sv.ToUpperInvariant(), so.ToUpperInvariant().Replace('%', '*'), Microsoft.VisualBasic.CompareMethod.Binary);
                case ConditionOperator.GreaterThan: return CompareValues(v, other) > 0;
                default: return CompareValues(v, other) == 0;
            }
        }

        internal static int CompareValues(object a, object b)
        {
            if (a == DBNull.Value) a = null;
            if (b == DBNull.Value) b = null;
            if (a == null || b == null) return a == null ? (b == null ? 0 : -1) : 1;
            if (a is string || b is string) return string.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase);
            try
            {
                if (a.GetType() != b.GetType() && a is IConvertible && b is IConvertible && !(a is DateTime))
                    return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b));
                if (a is IComparable) return ((IComparable)a).CompareTo(b);
            }
            catch (Exception) { }
            return string.Compare(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase);
        }
    }

    /// <summary>A format applied to the rows whose column value meets the condition.</summary>
    public class GridEXFormatCondition
    {
        public GridEXFormatCondition() { }
        public GridEXFormatCondition(GridEXColumn column, ConditionOperator conditionOperator, object value1)
        {
            Column = column; ConditionOperator = conditionOperator; Value1 = value1;
        }
        public GridEXColumn Column { get; set; }
        public ConditionOperator ConditionOperator { get; set; }
        public object Value1 { get; set; }
        public GridEXFormatStyle FormatStyle { get; } = new GridEXFormatStyle();
    }

    public class GridEXFormatConditionCollection : IEnumerable
    {
        private readonly List<GridEXFormatCondition> list = new List<GridEXFormatCondition>();
        private readonly GridEXTable table;
        internal GridEXFormatConditionCollection(GridEXTable table) { this.table = table; }
        public int Count { get { return list.Count; } }
        public GridEXFormatCondition this[int index] { get { return list[index]; } }
        public int Add(GridEXFormatCondition condition) { list.Add(condition); table.OnStructureChanged(); return list.Count - 1; }
        public void Clear() { list.Clear(); table.OnStructureChanged(); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>A total shown in group headers: the sum of its column over the group's rows that meet its filter.</summary>
    public class GridEXGroupHeaderTotal
    {
        public AggregateFunction AggregateFunction { get; set; }
        public GridEXColumn Column { get; set; }
        public string Key { get; set; }
        public GridEXFilterCondition FilterCondition { get; set; }
        public string TotalPrefix { get; set; }
        public string TotalSuffix { get; set; }
    }

    public class GridEXGroupHeaderTotalCollection : CollectionBase
    {
        public GridEXGroupHeaderTotal this[int index] { get { return (GridEXGroupHeaderTotal)List[index]; } }
        public int Add(GridEXGroupHeaderTotal total) { return List.Add(total); }
    }

    /// <summary>A grouping of the rows by a column.</summary>
    public class GridEXGroup
    {
        public GridEXGroup() { }
        public GridEXGroup(GridEXColumn column) { Column = column; }
        public GridEXColumn Column { get; set; }
        public GridEXGroupHeaderTotalCollection GroupHeaderTotals { get; } = new GridEXGroupHeaderTotalCollection();
    }

    /// <summary>The columns a table's rows are grouped by; the grid shows its rows again when they change.</summary>
    public class GridEXGroupCollection : CollectionBase
    {
        private readonly GridEXTable table;
        internal GridEXGroupCollection(GridEXTable table) { this.table = table; }
        public GridEXGroup this[int index] { get { return (GridEXGroup)List[index]; } }
        public int Add(GridEXGroup group) { return List.Add(group); }
        protected override void OnInsertComplete(int index, object value) { table.OnGroupsChanged(); }
        protected override void OnRemoveComplete(int index, object value) { table.OnGroupsChanged(); }
        protected override void OnClearComplete() { table.OnGroupsChanged(); }
    }

    public class GridEXColumnSet
    {
        public string Key { get; set; }
        public int ColumnCount { get; set; }
    }

    public class GridEXColumnSetCollection : IEnumerable
    {
        private readonly List<GridEXColumnSet> list = new List<GridEXColumnSet>();
        public int Count { get { return list.Count; } }
        public GridEXColumnSet this[int index] { get { return list[index]; } }
        /// <summary>The set with this key; layouts don't ship, so a named set is created on first use.</summary>
        public GridEXColumnSet this[string key]
        {
            get
            {
                GridEXColumnSet s = list.Find(x => x.Key == key);
                if (s == null) { s = new GridEXColumnSet { Key = key }; list.Add(s); }
                return s;
            }
        }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>A table of the grid: its columns, sort keys, conditions and child tables.</summary>
    public class GridEXTable
    {
        private GridEXFilterCondition filterCondition;

        internal GridEXTable(GridEXControlBase grid)
        {
            Grid = grid;
            Columns = new GridEXColumnCollection(this);
            SortKeys = new GridEXSortKeyCollection(this);
            FormatConditions = new GridEXFormatConditionCollection(this);
            Groups = new GridEXGroupCollection(this);
        }

        internal GridEXControlBase Grid { get; private set; }
        internal bool UserColumns { get; set; }
        /// <summary>True while the columns are those of a layout (until the structure is read from the data again).</summary>
        internal bool FromLayout { get; set; }
        public string Key { get; set; }
        public string Caption { get; set; }
        public GridEXColumnCollection Columns { get; private set; }
        public GridEXSortKeyCollection SortKeys { get; private set; }
        public GridEXFormatConditionCollection FormatConditions { get; private set; }
        public GridEXGroupHeaderTotalCollection GroupHeaderTotals { get; } = new GridEXGroupHeaderTotalCollection();
        public GridEXGroupCollection Groups { get; private set; }
        public GridEXColumnSetCollection ColumnSets { get; } = new GridEXColumnSetCollection();
        public GridEXTableCollection ChildTables { get { return childTables ?? (childTables = new GridEXTableCollection(Grid)); } }
        private GridEXTableCollection childTables;

        public GridEXFilterCondition FilterCondition
        {
            get { return filterCondition; }
            set { filterCondition = value; if (Grid != null) Grid.OnFilterChanged(); }
        }

        internal void OnStructureChanged() { if (Grid != null) Grid.OnStructureChanged(); }
        internal void OnGroupsChanged() { if (Grid != null && Grid.RootTable == this) Grid.OnGroupsChanged(); }
        internal void OnSortChanged() { if (Grid != null && Grid.RootTable == this) Grid.OnSortKeysChanged(); }
    }

    /// <summary>Tables found by position or key. Child tables come from layouts that don't ship, so they are created on first use.</summary>
    public class GridEXTableCollection : IEnumerable
    {
        private readonly List<GridEXTable> list = new List<GridEXTable>();
        private readonly GridEXControlBase grid;

        internal GridEXTableCollection(GridEXControlBase grid) { this.grid = grid; }
        internal GridEXTableCollection(GridEXControlBase grid, GridEXTable root) { this.grid = grid; list.Add(root); }

        public int Count { get { return list.Count; } }
        public GridEXTable this[int index]
        {
            get
            {
                while (index >= list.Count) list.Add(new GridEXTable(grid));
                return list[index];
            }
        }
        public GridEXTable this[string key]
        {
            get
            {
                GridEXTable t = list.Find(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
                // The first key asked of a root that has none names it; another key is a child table.
                if (t == null && list.Count > 0 && list[0] == grid.RootTable && (grid.RootTable.Key == null || key == null))
                {
                    if (key != null) grid.RootTable.Key = key;
                    return list[0];
                }
                if (t == null) { t = new GridEXTable(grid) { Key = key }; list.Add(t); }
                return t;
            }
        }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>
    /// A grid layout: the root table's columns, read from LayoutString when the layout becomes the grid's current one
    /// (DesignTimeLayout, or IsCurrentLayout in the grid's Layouts). The stand-in reads its own plain form:
    /// <code>
    /// &lt;GridLayout&gt;
    ///   &lt;Column Key="Quantity" DataMember="RemainingItemQuantity" Caption="Quantity" Edit="True" Width="80" /&gt;
    ///   &lt;Column Key="Id" Visible="False" /&gt;
    /// &lt;/GridLayout&gt;
    /// </code>
    /// one Column per column in the order shown: Key (required), DataMember (default Key), Caption (default Key), Visible
    /// (default True), Width (default 100), Edit (default False: only columns with Edit="True" are edited by the user) and
    /// DropDown (default none: DropDown="N" makes the grid's DropDowns(N) the column's drop-down, which a click on its cell opens).
    /// A DropDown element (&lt;DropDown Index="N"&gt;&lt;Column Key="Name" /&gt;&lt;/DropDown&gt;) gives the grid's DropDowns(N) the
    /// Column elements it holds as a layout of its own: its columns are those, whatever list it is bound to later.
    /// Any other string (none, or another form) leaves the grid as it is: it shows its data's columns.
    /// </summary>
    public class GridEXLayout
    {
        private bool isCurrentLayout;

        public GridEXLayout() { }
        internal GridEXControlBase Grid { get; set; }
        public string LayoutString { get; set; }
        public string Key { get; set; }
        public bool IsCurrentLayout
        {
            get { return isCurrentLayout; }
            set { isCurrentLayout = value; if (value && Grid != null) Grid.ApplyLayout(this); }
        }

        /// <summary>The columns the layout names, or Nothing when LayoutString is not in the stand-in's form; its DropDown elements go to the drop-downs.</summary>
        internal List<GridEXColumn> ReadColumns(GridEXDropDownCollection dropDowns)
        {
            if (string.IsNullOrEmpty(LayoutString)) return null;
            System.Xml.XmlDocument doc = new System.Xml.XmlDocument();
            try { doc.LoadXml(LayoutString); } catch (System.Xml.XmlException) { return null; }
            if (doc.DocumentElement.Name != "GridLayout") return null;
            List<GridEXColumn> columns = new List<GridEXColumn>();
            foreach (System.Xml.XmlElement e in doc.DocumentElement.SelectNodes("Column"))
            {
                GridEXColumn c = new GridEXColumn(e.GetAttribute("Key"));
                if (e.HasAttribute("DataMember")) c.DataMember = e.GetAttribute("DataMember");
                if (e.HasAttribute("Caption")) c.Caption = e.GetAttribute("Caption");
                if (e.HasAttribute("Visible")) c.Visible = bool.Parse(e.GetAttribute("Visible"));
                if (e.HasAttribute("Width")) c.Width = int.Parse(e.GetAttribute("Width"));
                c.Edit = e.HasAttribute("Edit") && bool.Parse(e.GetAttribute("Edit"));
                if (e.HasAttribute("DropDown") && dropDowns != null) c.DropDown = dropDowns[int.Parse(e.GetAttribute("DropDown"))];
                columns.Add(c);
            }
            if (dropDowns != null)
                foreach (System.Xml.XmlElement e in doc.DocumentElement.SelectNodes("DropDown"))
                    dropDowns[int.Parse(e.GetAttribute("Index"))].ApplyLayout(new GridEXLayout { LayoutString = "<GridLayout>" + e.InnerXml + "</GridLayout>" });
            return columns;
        }
    }

    /// <summary>The grid's layouts; one added as the current layout, or made current later, gives the grid its columns.</summary>
    public class GridEXLayoutCollection : IEnumerable
    {
        private readonly List<GridEXLayout> list = new List<GridEXLayout>();
        private readonly GridEXControlBase grid;
        internal GridEXLayoutCollection(GridEXControlBase grid) { this.grid = grid; }
        public int Count { get { return list.Count; } }
        public GridEXLayout this[int index] { get { return list[index]; } }
        public GridEXLayout this[string key] { get { return list.Find(x => x.Key == key); } }
        public void Add(GridEXLayout layout)
        {
            list.Add(layout);
            layout.Grid = grid;
            if (layout.IsCurrentLayout) grid.ApplyLayout(layout);
        }
        public void AddRange(GridEXLayout[] layouts) { foreach (GridEXLayout l in layouts) Add(l); }
        public void Clear() { list.Clear(); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>A cell of a row: reads and writes the column's member of the row object.</summary>
    public class GridEXCell
    {
        private readonly GridEXRow row;
        internal GridEXCell(GridEXRow row, GridEXColumn column) { this.row = row; Column = column; }

        public GridEXColumn Column { get; private set; }
        public GridEXFormatStyle FormatStyle { get; set; }
        public object Value
        {
            get { return row.Grid.ReadValue(row.DataRow, Column); }
            set { row.Grid.WriteValue(row, Column, value); }
        }
        public string Text { get { return Convert.ToString(Value) ?? ""; } }
    }

    public class GridEXCellCollection
    {
        private readonly GridEXRow row;
        internal GridEXCellCollection(GridEXRow row) { this.row = row; }
        public int Count { get { return row.Grid.RootTable.Columns.Count; } }
        public GridEXCell this[int index] { get { return new GridEXCell(row, row.Grid.RootTable.Columns[index]); } }
        public GridEXCell this[string key] { get { return new GridEXCell(row, row.Grid.RootTable.Columns[key]); } }
        public GridEXCell this[GridEXColumn column] { get { return new GridEXCell(row, column); } }
    }

    /// <summary>A row of the grid; DataRow is the bound list item (a DataRowView for tables).</summary>
    public class GridEXRow
    {
        internal GridEXRow(GridEXControlBase grid, object item, int position)
        {
            Grid = grid; DataRow = item; Position = position; RowIndex = position; Table = grid.RootTable;
            Cells = new GridEXCellCollection(this);
        }

        internal GridEXControlBase Grid { get; private set; }
        /// <summary>The table of the row: the root's, or a child table's for a child row under its Parent.</summary>
        public GridEXTable Table { get; internal set; }
        public object DataRow { get; private set; }
        public int Position { get; internal set; }
        /// <summary>A record's index in the bound list (a child row's position); -1 for a group header.</summary>
        public int RowIndex { get; internal set; }
        public RowType RowType { get; internal set; }
        public GridEXRow Parent { get; internal set; }

        /// <summary>A group header's key (its value after those of the headers above it), its level and the text it shows.</summary>
        internal string GroupKey { get; set; }
        internal int Level { get; set; }
        internal string Caption { get; set; }

        /// <summary>Setting a group header's Expanded opens or closes its group; a record row keeps the value.</summary>
        public bool Expanded
        {
            get { return RowType == RowType.GroupHeader ? Grid.IsGroupOpen(GroupKey) : expanded; }
            set { if (RowType == RowType.GroupHeader) Grid.SetGroupOpen(GroupKey, value); else expanded = value; }
        }
        private bool expanded;
        public bool Selected { get { return Grid.IsSelected(Position); } }
        public GridEXCellCollection Cells { get; private set; }
        public GridEXFormatStyle RowStyle { get; set; }
        public GridEXRow[] GetChildRecords() { return new GridEXRow[0]; }

        public void BeginEdit() { IEditableObject e = DataRow as IEditableObject; if (e != null) e.BeginEdit(); }
        public void EndEdit() { IEditableObject e = DataRow as IEditableObject; if (e != null) e.EndEdit(); Grid.RefreshRow(this); }
    }

    public class GridEXSelectedItem
    {
        private readonly GridEXControlBase grid;
        internal GridEXSelectedItem(GridEXControlBase grid, int position) { this.grid = grid; Position = position; }
        public int Position { get; private set; }
        public RowType RowType { get { GridEXRow r = grid.GetRow(Position); return r == null ? RowType.Record : r.RowType; } }
        public GridEXRow GetRow() { return grid.GetRow(Position); }
    }

    /// <summary>The selected rows; adding a position selects that row.</summary>
    public class GridEXSelectedItemCollection : IEnumerable
    {
        private readonly GridEXControlBase grid;
        internal GridEXSelectedItemCollection(GridEXControlBase grid) { this.grid = grid; }
        public int Count { get { return grid.SelectedPositions().Count; } }
        public GridEXSelectedItem this[int index] { get { return new GridEXSelectedItem(grid, grid.SelectedPositions()[index]); } }
        public void Add(int position) { grid.SelectPosition(position, true); }
        public void Clear() { grid.ClearSelection(); }
        public IEnumerator GetEnumerator()
        {
            foreach (int p in grid.SelectedPositions()) yield return new GridEXSelectedItem(grid, p);
        }
    }

    public class GridEXDropDownCollection : IEnumerable
    {
        private readonly List<GridEXDropDown> list = new List<GridEXDropDown>();
        public int Count { get { return list.Count; } }
        /// <summary>The drop-down at this position; the layouts that define them don't ship, so they are created on first use.</summary>
        public GridEXDropDown this[int index]
        {
            get { while (index >= list.Count) list.Add(new GridEXDropDown()); return list[index]; }
        }
        public GridEXDropDown this[string key]
        {
            get
            {
                GridEXDropDown d = list.Find(x => x.Key == key);
                if (d == null) { d = new GridEXDropDown { Key = key }; list.Add(d); }
                return d;
            }
        }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class RowActionEventArgs : EventArgs
    {
        public RowActionEventArgs(GridEXRow row) { Row = row; }
        public GridEXRow Row { get; private set; }
    }

    public class RowLoadEventArgs : EventArgs
    {
        public RowLoadEventArgs(GridEXRow row) { Row = row; }
        public GridEXRow Row { get; private set; }
    }

    public class ColumnActionEventArgs : EventArgs
    {
        public ColumnActionEventArgs(GridEXColumn column) { Column = column; }
        public GridEXColumn Column { get; private set; }
    }

    public class EditingCellEventArgs : CancelEventArgs
    {
        public EditingCellEventArgs(GridEXColumn column, object value) { Column = column; Value = value; }
        public GridEXColumn Column { get; private set; }
        public object Value { get; set; }
    }

    public class DropDownHideEventArgs : EventArgs
    {
        public DropDownHideEventArgs(GridEXColumn column, bool valueSelected) { Column = column; ValueSelected = valueSelected; }
        public GridEXColumn Column { get; private set; }
        public bool ValueSelected { get; private set; }
    }

    public class ComboDropDownHideEventArgs : EventArgs
    {
        public ComboDropDownHideEventArgs(bool valueSelected) { ValueSelected = valueSelected; }
        public bool ValueSelected { get; private set; }
    }

    public delegate void RowActionEventHandler(object sender, RowActionEventArgs e);
    public delegate void RowLoadEventHandler(object sender, RowLoadEventArgs e);
    public delegate void ColumnActionEventHandler(object sender, ColumnActionEventArgs e);
    public delegate void EditingCellEventHandler(object sender, EditingCellEventArgs e);
    public delegate void DropDownHideEventHandler(object sender, DropDownHideEventArgs e);
    public delegate void ComboDropDownHideEventHandler(object sender, ComboDropDownHideEventArgs e);
}
