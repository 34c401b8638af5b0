// Stand-in for the report definition objects of CrystalDecisions.CrystalReports.Engine (Crystal Reports):
// Database/Table/FieldDefinition (the tables of the data a report is given), DataDefinition/SortField (its sort
// order), ReportDefinition/Section and PrintOptions. They hold what the code sets; ReportDocument renders from them.
using System;
using System.Collections.Generic;
using System.Data;

namespace CrystalDecisions.CrystalReports.Engine
{
    /// <summary>The tables of the data set last given to the report by SetDataSource.</summary>
    public class Database
    {
        private readonly TableCollection _tables;

        internal Database(IList<DataTable> tables)
        {
            _tables = new TableCollection(tables);
        }

        public TableCollection Tables
        {
            get { return _tables; }
        }
    }

    public class TableCollection
    {
        private readonly List<Table> _items = new List<Table>();

        internal TableCollection(IList<DataTable> tables)
        {
            foreach (DataTable table in tables)
                _items.Add(new Table(table));
        }

        public int Count
        {
            get { return _items.Count; }
        }

        public Table this[int index]
        {
            get { return _items[index]; }
        }
    }

    /// <summary>One table of the report's data.</summary>
    public class Table
    {
        private readonly FieldDefinitionCollection _fields;

        internal Table(DataTable data)
        {
            Data = data;
            _fields = new FieldDefinitionCollection(this);
        }

        internal DataTable Data { get; private set; }

        public FieldDefinitionCollection Fields
        {
            get { return _fields; }
        }
    }

    public class FieldDefinitionCollection
    {
        private readonly Table _table;

        internal FieldDefinitionCollection(Table table)
        {
            _table = table;
        }

        /// <summary>The field of the table's column of that name; throws when the table has no such column.</summary>
        public FieldDefinition this[string name]
        {
            get
            {
                if (!_table.Data.Columns.Contains(name))
                    throw new ArgumentException("The report table '" + _table.Data.TableName + "' has no field '" + name + "'.", "name");
                return new FieldDefinition(_table, _table.Data.Columns[name].ColumnName);
            }
        }
    }

    /// <summary>A column of a report table.</summary>
    public class FieldDefinition
    {
        internal FieldDefinition(Table table, string columnName)
        {
            Table = table;
            ColumnName = columnName;
        }

        internal Table Table { get; private set; }

        internal string ColumnName { get; private set; }
    }

    public class DataDefinition
    {
        private readonly SortFieldCollection _sortFields = new SortFieldCollection();

        public SortFieldCollection SortFields
        {
            get { return _sortFields; }
        }
    }

    /// <summary>The report's sort keys, in order; a slot is made when first reached.</summary>
    public class SortFieldCollection
    {
        private readonly List<SortField> _items = new List<SortField>();

        public SortField this[int index]
        {
            get
            {
                while (_items.Count <= index)
                    _items.Add(new SortField());
                return _items[index];
            }
        }

        internal IEnumerable<SortField> Items
        {
            get { return _items; }
        }
    }

    /// <summary>One sort key: rows of the field's table are ordered by it.</summary>
    public class SortField
    {
        public FieldDefinition Field { get; set; }

        public CrystalDecisions.Shared.SortDirection SortDirection { get; set; }
    }

    public class ReportDefinition
    {
        private readonly SectionCollection _sections = new SectionCollection();

        public SectionCollection Sections
        {
            get { return _sections; }
        }
    }

    /// <summary>The report's sections, in order; a section is made when first reached.</summary>
    public class SectionCollection
    {
        private readonly List<Section> _items = new List<Section>();

        public Section this[int index]
        {
            get
            {
                while (_items.Count <= index)
                    _items.Add(new Section());
                return _items[index];
            }
        }
    }

    public class Section
    {
    }

    public class PrintOptions
    {
        private string _printerName = string.Empty;

        /// <summary>The printer PrintToPrinter uses; empty for the default printer.</summary>
        public string PrinterName
        {
            get { return _printerName; }
            set { _printerName = value ?? string.Empty; }
        }
    }
}
