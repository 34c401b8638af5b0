// The data service stand-in's own store: the client's cache schema (Entities.xsd: Info and one table
// per entity type, one id space), a Links table for the relations between entities, and plain tables
// for the lookup lists. It lives in <dataFolder>/Store.xml (a DataSet with its schema).
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using EntityType = Obtavo.DataAccess.GenericDBManager.EntityType;

namespace Obtavo.DataService
{
    /// <summary>One stored procedure call: its name split into head and verb, and its parameters.</summary>
    class Call
    {
        public readonly IDbCommand Command;
        public readonly string Name, Head, Verb;
        public readonly List<KeyValuePair<string, object>> Params = new List<KeyValuePair<string, object>>();
        public readonly List<string> Outputs = new List<string>();

        public Call(IDbCommand command)
        {
            Command = command;
            Name = Regex.Replace(command.CommandText, "^stp_", "", RegexOptions.IgnoreCase);
            int i = Name.LastIndexOf('_');
            Head = i > 0 ? Name.Substring(0, i) : Name;
            Verb = i > 0 ? Name.Substring(i + 1) : "";
            foreach (IDataParameter p in command.Parameters)
            {
                string name = p.ParameterName.TrimStart('@');
                Params.Add(new KeyValuePair<string, object>(name, p.Value is Enum ? Convert.ToInt32(p.Value) : p.Value is DBNull ? null : p.Value));
                if (p.Direction != ParameterDirection.Input) Outputs.Add(name);
            }
        }

        public object this[string name] => Params.FirstOrDefault(p => p.Key.Equals(name, StringComparison.OrdinalIgnoreCase)).Value;
        public bool Has(string name) => Params.Any(p => p.Key.Equals(name, StringComparison.OrdinalIgnoreCase));

        /// <summary>The rule that answered, for the service's log.</summary>
        public string Answered;
        public object Rule(string rule, object answer)
        {
            Answered = rule;
            return answer;
        }

        /// <summary>The same name and parameter values give the same id, so the client's cache finds its groups again.</summary>
        public string CommandId()
        {
            var text = Command.CommandText + "|" + string.Join("|", Params.Select(p => p.Key + Text(p.Value)).Distinct().OrderBy(s => s, StringComparer.Ordinal));
            using (var md5 = System.Security.Cryptography.MD5.Create())
                return BitConverter.ToString(md5.ComputeHash(Encoding.UTF8.GetBytes(text))).Replace("-", "");
        }

        public static string Text(object value) => value == null || value is DBNull ? "" : Convert.ToString(value, CultureInfo.CurrentCulture);
    }

    /// <summary>The answer of a procedure that writes: rows affected and the id it gave or changed.</summary>
    class Written
    {
        public readonly int Rows;
        public readonly object Id;
        public Written(int rows, object id = null) { Rows = rows; Id = id; }
    }

    static class Db
    {
        public const string Secret = "Password";
        const int FirstId = 1001;
        static readonly string[] CacheColumns = { "EntityId", "EntityTypeId", "CreationTimeStamp", "RetrievedTimeStamp", "AccessedTimeStamp", "IsCacheModifiedElsewhere", "IsLockedForUpdate", "Dirty", "Modified" };
        public static DataSet Schema, Store;
        public static string Folder;
        static string file;

        public static DataTable Info => Store.Tables["Info"];
        public static DataTable Links => Store.Tables["Links"];

        public static void Open(string schemaFile, string dir)
        {
            Schema = new DataSet();
            Schema.ReadXmlSchema(schemaFile);
            Directory.CreateDirectory(dir);
            Folder = dir;
            file = Path.Combine(dir, "Store.xml");
            Store = Schema.Clone();
            Store.EnforceConstraints = false;
            var links = Store.Tables.Add("Links");
            links.Columns.Add("Relation");
            links.Columns.Add("ParentId", typeof(int));
            links.Columns.Add("ChildId", typeof(int));
            if (File.Exists(file))
            {
                var saved = new DataSet();
                saved.ReadXml(file);
                Store.Merge(saved, false, MissingSchemaAction.Add);
            }
            else
                Seed.Fill();
            // A store kept from before the uniqueness rules gets them,
            if (!Store.Tables.Contains("Entities_UniqueParams")) Seed.UniqueParams();
            // and its accounts their empty configurations.
            foreach (var owner in All("OwnerEntity").Where(o => Get(o, "EmptyPropertySetId") == null)) Seed.EmptyConfiguration((int)owner["EntityId"]);
            Save();
        }

        public static void Save() => Store.WriteXml(file, XmlWriteMode.WriteSchema);

        public static bool Empty(object value) => value == null || value is DBNull || value is string s && s.Length == 0;
        public static int Int(object value) => int.TryParse(Call.Text(value), out int n) ? n : 0;
        public static bool Same(object a, object b) => string.Equals(Call.Text(a), Call.Text(b), StringComparison.OrdinalIgnoreCase);

        public static object To(object value, Type type)
        {
            if (Empty(value)) return DBNull.Value;
            if (type == typeof(string)) return Call.Text(value);
            if (type == typeof(bool) && value is string s) return s == "1" || bool.Parse(s);
            return Convert.ChangeType(value, type, CultureInfo.CurrentCulture);
        }

        // Entity types are the GenericDBManager.EntityType names, which are also the type tables' names.
        public static bool IsType(string name) => name != "None" && Enum.IsDefined(typeof(EntityType), name) && Store.Tables.Contains(name);
        public static int TypeId(string type) => (int)Enum.Parse(typeof(EntityType), type);
        public static string TypeName(object typeId) => Enum.GetName(typeof(EntityType), Int(typeId));
        public static DataRow Find(int id) => Info.Rows.Find(id);
        public static string TypeOfId(int id) => Find(id) is DataRow info ? TypeName(info["EntityTypeId"]) : null;
        public static List<DataRow> All(string type) => Info.Select("EntityTypeId = " + TypeId(type)).ToList();
        public static DataRow TypeRow(DataRow info) => Store.Tables[TypeName(info["EntityTypeId"])]?.Rows.Find(info["EntityId"]);

        static readonly Dictionary<string, string> Aliases = new Dictionary<string, string>
        {
            ["Entry"] = "WorkOrderEntryEntity", ["ShippingClass"] = "ShipmentClassEntity", ["ColorType"] = "ColorEntity",
        };

        /// <summary>The words of a procedure name part, each made singular: "InventoryItems_LengthUnits" gives Inventory Item Length Unit.</summary>
        static List<string> Words(string stem, bool es = false)
        {
            var words = Regex.Matches(stem ?? "", "[A-Z][a-z0-9]*|[a-z0-9]+").Cast<Match>().Select(m => Singular(char.ToUpperInvariant(m.Value[0]) + m.Value.Substring(1), es)).ToList();
            if (words.Count > 1 && words[words.Count - 1] == "Id") words.RemoveAt(words.Count - 1);
            return words;
        }

        // Warehouses or Statuses: es tells no rule apart, so TypeFor tries both forms.
        static string Singular(string word, bool es) =>
            word.EndsWith("ies") ? word.Substring(0, word.Length - 3) + "y"
            : (es || !word.EndsWith("uses")) && Regex.IsMatch(word, "(ss|us|x|ch)es$") ? word.Substring(0, word.Length - 2)
            : word.Length > 2 && word.EndsWith("s") && !Regex.IsMatch(word, "(ss|us)$") ? word.Substring(0, word.Length - 1) : word;

        public static string Stem(string part) => string.Concat(Words(part));

        /// <summary>
        /// The entity type a name part stands for: the longest tail of its words that names a type, tried
        /// first after the leading words of the context type ("WorkOrder" + "Item"). Nothing when none does.
        /// </summary>
        public static string TypeFor(string part, string context)
        {
            if (string.IsNullOrEmpty(part)) return context;
            return TypeFor(Words(part), context) ?? TypeFor(Words(part, true), context);
        }

        static string TypeFor(List<string> words, string context)
        {
            var contextWords = Words(context == null ? "" : context.Substring(0, context.Length - "Entity".Length));
            for (int i = 0; i < words.Count; i++)
            {
                string tail = string.Concat(words.Skip(i));
                for (int k = contextWords.Count; k > 0; k--)
                    if (IsType(string.Concat(contextWords.Take(k)) + tail + "Entity")) return string.Concat(contextWords.Take(k)) + tail + "Entity";
                if (IsType(tail + "Entity")) return tail + "Entity";
                if (Aliases.TryGetValue(tail, out string alias)) return alias;
            }
            return null;
        }

        /// <summary>The column a parameter names for an entity type: its own table first, then Info; "Id" is EntityId.</summary>
        public static string Column(string type, string name)
        {
            if (name.Equals("Id", StringComparison.OrdinalIgnoreCase)) return "EntityId";
            foreach (var table in new[] { Store.Tables[type], Info })
                if (table.Columns.Contains(name)) return table.Columns[name].ColumnName;
            return null;
        }

        public static IEnumerable<string> Columns(string type) =>
            Store.Tables[type].Columns.Cast<DataColumn>().Concat(Info.Columns.Cast<DataColumn>()).Select(c => c.ColumnName);

        public static object Get(DataRow info, string column)
        {
            var row = TypeRow(info);
            object value = row != null && row.Table.Columns.Contains(column) ? row[column] : info.Table.Columns.Contains(column) ? info[column] : null;
            return value is DBNull ? null : value;
        }

        public static void Set(DataRow info, string column, object value)
        {
            // A save of a user the client loaded carries no password (answers never hold it).
            if (CacheColumns.Contains(column) || column == Secret && Empty(value)) return;
            var row = TypeRow(info);
            var target = row != null && row.Table.Columns.Contains(column) ? row : info.Table.Columns.Contains(column) ? info : null;
            if (target != null) target[column] = To(value, target.Table.Columns[column].DataType);
        }

        /// <summary>The highest id given (a plain table of one row): as an identity column, the store never gives a deleted entity's id again.</summary>
        static int LastId
        {
            get => Store.Tables["LastEntityId"] is DataTable table && table.Rows.Count > 0 ? Int(table.Rows[0][0]) : 0;
            set
            {
                var table = Store.Tables["LastEntityId"] ?? Store.Tables.Add("LastEntityId");
                if (table.Columns.Count == 0) table.Columns.Add("EntityId");
                if (table.Rows.Count == 0) table.Rows.Add(value); else table.Rows[0][0] = value;
            }
        }

        /// <summary>A new entity: the next id of the one id space and the next Number of its type.</summary>
        public static int Add(string type, IEnumerable<KeyValuePair<string, object>> values)
        {
            object max = Info.Compute("MAX(EntityId)", "");
            int id = Math.Max(FirstId, Math.Max(max is DBNull ? 0 : (int)max, LastId) + 1);
            LastId = id;
            var info = Info.NewRow();
            info["EntityId"] = id;
            info["EntityTypeId"] = TypeId(type);
            info["CreationTimeStamp"] = DateTime.Now;
            info["Number"] = Call.Text(All(type).Count + 1);
            Info.Rows.Add(info);
            var row = Store.Tables[type].NewRow();
            row["EntityId"] = id;
            row["EntityTypeId"] = TypeId(type);
            Store.Tables[type].Rows.Add(row);
            foreach (var value in values) Set(info, Column(type, value.Key) ?? value.Key, value.Value);
            return id;
        }

        public static void Delete(int id)
        {
            var info = Find(id);
            if (info == null) return;
            var row = TypeRow(info);
            row?.Table.Rows.Remove(row);
            Info.Rows.Remove(info);
            foreach (var link in Links.Select("ParentId = " + id + " OR ChildId = " + id)) Links.Rows.Remove(link);
        }

        public static IEnumerable<int> Linked(string relation, int parent) =>
            Links.Select("Relation = '" + relation + "' AND ParentId = " + parent).Select(r => (int)r["ChildId"]).ToList();

        public static void Link(string relation, int parent, int child, bool add)
        {
            foreach (var row in Links.Select("Relation = '" + relation + "' AND ParentId = " + parent + " AND ChildId = " + child)) Links.Rows.Remove(row);
            if (add) Links.Rows.Add(relation, parent, child);
        }

        /// <summary>The first entity that refers to the given one (an ...Id column or a link), or Nothing.</summary>
        public static object ReferencedBy(int id)
        {
            foreach (DataTable table in Store.Tables)
            {
                if (table != Info && !IsType(table.TableName)) continue;
                var columns = table.Columns.Cast<DataColumn>().Where(c => c.DataType == typeof(int) && c.ColumnName.EndsWith("Id") && !CacheColumns.Contains(c.ColumnName)).ToList();
                foreach (DataRow row in table.Rows)
                    if ((int)row["EntityId"] != id && columns.Any(c => row[c] is int v && v == id)) return row["EntityId"];
            }
            return Links.Select("ChildId = " + id).Select(r => r["ParentId"]).FirstOrDefault();
        }
    }
}
