// How the data service stand-in answers the client's stored procedures (names without stp_):
//   X_Set with EntityId saves an entity of X's type; X_Load, X_LoadById, X_LoadByY, X_Get load entities
//   of X's type, each parameter naming a column being an equality filter (Nothing = any);
//   A_GetB reads the B entities related to A (links, or B's AId/ParentAId column); A_SetB adds and
//   deletes links (AddIds/DeleteIds lists) or sets the single one (SourceId/TargetId);
//   X_CanDelete, X_HasY give the entity that still refers to the id (Nothing = free); Entities_Delete;
//   X_CheckUniqueness counts the other X holding the values given (the rule from Entities_GetUniqueParams);
//   lookup lists (WorkOrders_Types ...) are plain tables named after the procedure;
//   a few procedures have handlers of their own (logins and passwords, user modules, roles).
// Entity answers come in the client's cache shape (Commands, CommandParameters, Groups, GroupsCommands,
// Info, the type table, InfoGroups, an empty Messages table).
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text.RegularExpressions;

namespace Obtavo.DataService
{
    static class Procedures
    {
        static readonly Dictionary<string, Func<Call, object>> Handlers = new Dictionary<string, Func<Call, object>>(StringComparer.OrdinalIgnoreCase)
        {
            ["Users_Login"] = c => User(c["Username"]) is DataRow user && Call.Text(Db.Get(user, Db.Secret)) == Call.Text(c["Password"]) ? user["EntityId"] : null,
            ["Users_LoadByUsername"] = c => UserWithRoles(c, User(c["Username"])),
            ["Users_GetHasPassword"] = c => Db.Find(Db.Int(c["UserId"])) is DataRow user && !Db.Empty(Db.Get(user, Db.Secret)),
            ["Users_SetPassword"] = c =>
            {
                var user = Db.Find(Db.Int(c["UserId"]));
                if (user == null || Db.Empty(c["Password"])) return new Written(0);
                Db.Set(user, Db.Secret, c["Password"]);
                return new Written(1);
            },
            // The top modules of the user's roles in one scope (Modules_GetModules gives the ones under them).
            ["Users_GetModules"] = c => Db.Linked("UserEntity_RoleEntity", Db.Int(c["UserId"])).SelectMany(role => Db.Linked("RoleEntity_ModuleEntity", role)).Distinct()
                .Select(Db.Find).Where(m => m != null && Db.Same(Db.Get(m, "ScopeId"), c["ScopeId"]) && Db.Get(m, "ParentModuleId") == null).ToList(),
            ["Modules_GetFatherModulesByScope"] = c => Db.All("ModuleEntity").Where(m => Db.Same(Db.Get(m, "ScopeId"), c["ScopeID"]) && Db.Get(m, "ParentModuleId") == null).ToList(),
            // An owner's categories of one supported type; Levels n keeps those at most n steps below a root.
            ["Owners_GetCategories"] = c => Db.All("CategoryEntity").Where(r => Db.Same(Db.Get(r, "OwnerId"), c["OwnerId"]) && Db.Same(Db.Get(r, "SupportedEntityTypeId"), c["SupportedEntityTypeId"])
                && (c["Levels"] == null || Depth(r) <= Db.Int(c["Levels"]))).ToList(),
            // A category's children: their ParentCategoryId and FullPath (the parent's path and their name).
            ["Categories_SetCategories"] = c =>
            {
                var parent = Db.Find(Db.Int(c["EntityId"]));
                var added = Ids(c["AddIds"]).Select(Db.Find).Where(r => r != null && parent != null).ToList();
                var removed = Ids(c["DeleteIds"]).Select(Db.Find).Where(r => r != null && Db.Same(Db.Get(r, "ParentCategoryId"), c["EntityId"])).ToList();
                foreach (var child in added)
                {
                    Db.Set(child, "ParentCategoryId", parent["EntityId"]);
                    Db.Set(child, "FullPath", (Db.Get(parent, "FullPath") ?? parent["Name"]) + "\\" + child["Name"]);
                }
                removed.ForEach(child => Db.Set(child, "ParentCategoryId", null));
                return new Written(added.Count + removed.Count);
            },
            // The currencies, or with IsDefault set the default ones.
            ["PriceList_GetCurrencies"] = c => Db.All("CurrencyEntity").Where(r => Db.Int(c["IsDefault"]) == 0 || Db.Same(Db.Get(r, "IsDefaultCurrency"), true)).ToList(),
            // Date ranges of no account answer for every account.
            ["Dates_Ranges_Load"] = c => Db.All("DateRangeEntity").Where(r => (Db.Empty(c["Id"]) || Db.Same(r["EntityId"], c["Id"]))
                && (Db.Get(r, "OwnerId") == null || Db.Empty(c["OwnerId"]) || Db.Same(Db.Get(r, "OwnerId"), c["OwnerId"]))).ToList(),
            ["EntitiesTypes_GetRoles"] = c => Column("RoleName", Db.All("RoleEntity").Select(r => r["Name"])),
            ["Strings_GetCultures"] = c => Column("CultureId", Db.All("CultureEntity").Select(r => r["Name"])),
            ["Strings_AddCulture"] = c => new Written(1, Db.Add("CultureEntity", new[] { new KeyValuePair<string, object>("Name", c["CultureId"]) })),
            ["Strings_RemoveCulture"] = c => Db.All("CultureEntity").Where(r => Db.Same(r["Name"], c["CultureId"])).Select(r => (int)r["EntityId"]).ToList()
                .Aggregate(new Written(0), (w, id) => { Db.Delete(id); return new Written(w.Rows + 1); }),
        };

        public static object Run(Call c)
        {
            object answer = Answer(c);
            if (answer is Written) Db.Save();
            return answer;
        }

        static object Answer(Call c)
        {
            if (Handlers.TryGetValue(c.Name, out var handler) || Stock.Handlers.TryGetValue(c.Name, out handler) || Reports.Handlers.TryGetValue(c.Name, out handler)) return c.Rule("handler", handler(c));
            string verb = c.Verb, part = Regex.Replace(verb, "^(Get|Set|Search|Insert|Update)", "");
            string plain = new[] { c.Head + "_" + part, c.Head }.FirstOrDefault(n => Db.Store.Tables.Contains(n) && !Db.IsType(n));
            if (plain != null) return c.Rule("plain " + plain, Plain(c, plain));
            string type = Db.TypeFor(c.Head, null);
            if (verb == "Set")
                return c.Has("EntityId") && type != null ? c.Rule("save " + type, Save(c, type)) : c.Has("TargetId") ? c.Rule("link", Relate(c, "")) : c.Rule("plain " + Own(c, type), Plain(c, Own(c, type)));
            if (verb == "Delete")
            {
                Db.Delete(Db.Int(c.Params.FirstOrDefault().Value));
                return c.Rule("delete", new Written(1, 1));
            }
            if (Regex.IsMatch(verb, "^(Load|LoadBy\\w+|Get)$"))
                return type == null ? c.Rule("plain " + c.Head, Plain(c, c.Head)) : c.Rule("load " + type, Filter(type, Db.All(type), c, 0, ""));
            if (Regex.IsMatch(verb, "^(CheckExists|DoesExist)$"))
                return c.Rule("exists", Db.TypeName(c["TypeId"]) is string t && t != "None" ? Filter(t, Db.All(t), c, 0, "") : new List<DataRow>());
            if (verb == "CheckUniqueness" && type != null) return c.Rule("unique " + type, Others(c, type));
            if (Regex.IsMatch(verb, "^(CanDelete|Has)")) return c.Rule("referenced", Db.ReferencedBy(Db.Int(c.Params.FirstOrDefault().Value)));
            if (Regex.IsMatch(verb, "^(Get|Search)")) return c.Rule("related", Related(c, part));
            if (Regex.IsMatch(verb, "^(Set|Insert|Update)") && c.Params.Count > 0) return c.Rule("link", Relate(c, part));
            return c.Rule("plain " + Own(c, type), Plain(c, Own(c, type)));
        }

        // A call of no entity form keeps its rows in a table of its own when its head names an entity type.
        static string Own(Call c, string type) => type == null ? c.Head : c.Name;

        static string CategoryPath(DataRow category) =>
            (Db.Find(Db.Int(Db.Get(category, "ParentCategoryId"))) is DataRow parent && parent != category ? CategoryPath(parent) + "\\" : "") + Call.Text(category["Name"]);

        static int Depth(DataRow category) => Db.Find(Db.Int(Db.Get(category, "ParentCategoryId"))) is DataRow parent ? Depth(parent) + 1 : 0;

        static DataRow User(object name) => Db.All("UserEntity").FirstOrDefault(u => Db.Same(u["Name"], name));

        static object UserWithRoles(Call c, DataRow user)
        {
            var answer = Shape(c, user == null ? new List<DataRow>() : new List<DataRow> { user });
            if (user != null)
                foreach (int role in Db.Linked("UserEntity_RoleEntity", (int)user["EntityId"]))
                    answer.Tables["UsersRoles"].Rows.Add(user["EntityId"], role, role);
            return answer;
        }

        internal static DataTable Column(string name, IEnumerable<object> values)
        {
            var table = new DataTable("Table");
            table.Columns.Add(name);
            foreach (var value in values) table.Rows.Add(value);
            return table;
        }

        static object Save(Call c, string type)
        {
            int id = Db.Int(c["EntityId"]);
            var info = id > 0 ? Db.Find(id) : null;
            if (info == null)
            {
                int added = Db.Add(type, c.Params.Where(p => p.Key != "EntityId"));
                Seed.Added(added);
                return new Written(1, added);
            }
            // A column with a default (Seed.Defaults) saved empty keeps the stored value.
            foreach (var p in c.Params.Where(p => !(Seed.Defaults.TryGetValue(type, out var column) && column.Key == p.Key && Db.Empty(p.Value))))
                Db.Set(info, Db.Column(type, p.Key) ?? p.Key, p.Value);
            return new Written(1, id);
        }

        /// <summary>
        /// Keeps the rows that match the parameters from position skip on: a parameter naming a column is an
        /// equality filter, XIds a list filter on XId, YId of an entity linked to these the ones linked to it;
        /// "Posted"/"UnPosted" in the name split orders, items and entries (Stock.InList).
        /// </summary>
        static List<DataRow> Filter(string type, IEnumerable<DataRow> rows, Call c, int skip, string part)
        {
            bool search = c.Verb.StartsWith("Search");
            foreach (var p in c.Params.Skip(skip).Where(p => !Db.Empty(p.Value)))
            {
                string column = FilterColumn(type, p.Key);
                if (column != null && search && p.Value is string text)
                    rows = rows.Where(r => Call.Text(Db.Get(r, column)).IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0).ToList();
                else if (column != null)
                    rows = rows.Where(r => Db.Same(Db.Get(r, column), p.Value)).ToList();
                else if (p.Key.EndsWith("Ids") && Db.Column(type, p.Key.TrimEnd('s')) is string listed)
                    rows = rows.Where(r => Ids(p.Value).Contains(Db.Int(Db.Get(r, listed)))).ToList();
                // YId naming an entity that holds links to these (Y_SetXs): the ones linked to it.
                else if (Db.TypeFor(p.Key, null) is string holder && holder != type && Db.Linked(Relation(holder, type), Db.Int(p.Value)).ToList() is List<int> linked && linked.Count > 0)
                    rows = rows.Where(r => linked.Contains((int)r["EntityId"])).ToList();
                else if (Db.Int(p.Value) != 0 && Db.Store.Tables.Cast<DataTable>().Any(t => Db.IsType(t.TableName) && t.Columns.Contains(p.Key)))
                    rows = rows.Where(r => Reaches(r, p.Key, p.Value, 2)).ToList();
            }
            if (part.Contains("Posted") && (Db.Column(type, "PostTypeId") != null || type == "WorkOrderItemEntity"))
                rows = rows.Where(r => Stock.InList(r, !part.Contains("UnPosted"))).ToList();
            return rows.ToList();
        }

        /// <summary>
        /// X_CheckUniqueness: how many X other than CurrentId hold every value given, in the column the parameter names or,
        /// for an id, as the entity it names linking to them (an identity's holder, a reference's work order); an empty
        /// value matches an empty column (a role checked before its name is set is compared with the unnamed ones).
        /// </summary>
        static int Others(Call c, string type)
        {
            var rows = Db.All(type).Where(r => !Db.Same(r["EntityId"], c["CurrentId"]));
            foreach (var p in c.Params.Where(p => p.Key != "CurrentId"))
            {
                string column = FilterColumn(type, p.Key);
                bool link = p.Key.EndsWith("Id") && !Db.Empty(p.Value);
                if (column != null || link)
                    rows = rows.Where(r => column != null && Db.Same(Db.Get(r, column), p.Value)
                        || link && Db.Links.Select("ParentId = " + Db.Int(p.Value) + " AND ChildId = " + r["EntityId"]).Length > 0).ToList();
            }
            return rows.Count();
        }

        /// <summary>
        /// Whether the nearest entities with the column hold the value in it: the entity itself, else the ones it refers to
        /// (its ...Id columns), level by level up to depth steps; a nearer level decides (a store's own location type, not its root location's).
        /// </summary>
        static bool Reaches(DataRow info, string column, object value, int depth)
        {
            var level = new List<DataRow> { info };
            for (int step = 0; step <= depth && level.Count > 0; step++)
            {
                var having = level.Where(r => Db.Column(Db.TypeName(r["EntityTypeId"]), column) != null).ToList();
                if (having.Count > 0) return having.Any(r => Db.Same(Db.Get(r, column), value));
                level = level.SelectMany(r => Db.Columns(Db.TypeName(r["EntityTypeId"])).Where(col => col.EndsWith("Id") && col != "EntityId" && col != "EntityTypeId")
                    .Select(col => Db.Find(Db.Int(Db.Get(r, col))))).Where(other => other != null).ToList();
            }
            return false;
        }

        /// <summary>The column a filter parameter names: as it is, without the type's name (ItemName), or abbreviated (CatId: CategoryId).</summary>
        static string FilterColumn(string type, string name)
        {
            string shortType = type.Substring(0, type.Length - "Entity".Length), stem = name.EndsWith("Id") ? name.Substring(0, name.Length - 2) : null;
            return Db.Column(type, name)
                ?? (name.StartsWith(shortType) && name.Length > shortType.Length ? Db.Column(type, name.Substring(shortType.Length)) : null)
                ?? (stem != null && stem.Length > 0 && !Db.IsType(stem + "Entity") ? Db.Columns(type).FirstOrDefault(col => col.StartsWith(stem) && col.EndsWith("Id")) : null);
        }

        static List<int> Ids(object list) => Regex.Matches(Call.Text(list), "\\d+").Cast<Match>().Select(m => int.Parse(m.Value)).ToList();

        static string Relation(string parent, string child) => parent + "_" + child;

        // The type a relation hangs from: the procedure head's, but identities (aliases) belong to whichever entity
        // holds them (manager, account or contact), whatever type the procedure names.
        static string Parent(Call c, string part, int id) => (part == "Identities" ? Db.TypeOfId(id) : null) ?? Db.TypeFor(c.Head, null) ?? Db.TypeOfId(id);

        /// <summary>A_GetB: the B entities linked to the A whose id is the first parameter, or whose AId/ParentAId column holds it.</summary>
        static object Related(Call c, string part)
        {
            string first = c.Params.Count > 0 ? c.Params[0].Key : "";
            int id = c.Params.Count > 0 ? Db.Int(c.Params[0].Value) : 0;
            string parent = Parent(c, part, id), child = Db.TypeFor(part, parent);
            string shortParent = parent?.Substring(0, parent.Length - "Entity".Length);
            bool byParent = id != 0 && (child == null || first == "Id" || first == "EntityId" || first == shortParent + "Id" || child != parent && Db.Column(child, first) == null);
            if (!byParent) return child == null ? new List<DataRow>() : Filter(child, Db.All(child), c, 0, part);
            var ids = Db.Linked(Relation(parent ?? c.Head, Db.Stem(part)), id).ToList();
            if (ids.Count == 0) ids = Db.Linked(Relation(parent ?? c.Head, child ?? Db.Stem(part)), id).ToList();
            // One link table: with none from this side, the entities whose links name this one.
            if (ids.Count == 0 && parent != null && child != null && parent != child)
                ids = Db.Links.Select("Relation = '" + Relation(child, parent) + "' AND ChildId = " + id).Select(r => (int)r["ParentId"]).ToList();
            var rows = ids.Select(Db.Find).Where(r => r != null).ToList();
            if (child == null) return rows;
            foreach (var column in new[] { shortParent + "Id", "Parent" + shortParent + "Id" }.Where(col => parent != null && Db.Column(child, col) != null))
                rows.AddRange(Db.All(child).Where(r => !ids.Contains((int)r["EntityId"]) && Db.Int(Db.Get(r, column)) == id));
            return Filter(child, rows, c, 1, part);
        }

        /// <summary>
        /// A_SetB: adds and deletes links from the id lists (AddIds, DeleteIds); with a TargetId (or a
        /// second id alone, as in X_InsertY) it sets the single link, which A_GetB reads back first.
        /// </summary>
        static object Relate(Call c, string part)
        {
            int id = Db.Int(c.Params[0].Value);
            string parent = Parent(c, part, id), child = Db.TypeFor(part, parent);
            string relation = Relation(parent ?? c.Head, child ?? Db.Stem(part));
            var lists = c.Params.Skip(1).Where(p => p.Key.EndsWith("Ids")).ToList();
            if (c.Has("TargetId") || lists.Count == 0 && c.Params.Count == 2)
            {
                // A named single link (SourceId, TargetId) keeps a relation of its own, apart from a list of the same type.
                if (c.Has("TargetId") && part.Length > 0) relation = Relation(parent ?? c.Head, Db.Stem(part));
                int target = Db.Int(c.Has("TargetId") ? c["TargetId"] : c.Params[1].Value);
                foreach (int old in Db.Linked(relation, id)) Db.Link(relation, id, old, false);
                if (target != 0) Db.Link(relation, id, target, true);
                return new Written(1, 1);
            }
            int count = 0;
            foreach (var p in lists)
                foreach (int other in Ids(p.Value))
                {
                    bool add = p.Key.StartsWith("Add", StringComparison.OrdinalIgnoreCase);
                    Db.Link(relation, id, other, add);
                    // A linked row that names its order (references) learns it.
                    if (child != null && Db.Column(child, "OrderId") != null && Db.Find(other) is DataRow linked) Db.Set(linked, "OrderId", add ? (object)id : null);
                    count++;
                }
            return new Written(count);
        }

        static string PlainColumn(DataTable table, string name) =>
            table.Columns.Contains(name) ? table.Columns[name].ColumnName
            : table.Columns.Cast<DataColumn>().FirstOrDefault(col => col.ColumnName.EndsWith(name))?.ColumnName;

        /// <summary>
        /// A plain table: X_Set writes the row the Id (or else all but the last parameter) names, adding it
        /// with the next key when missing; other writes (Log_RegisterAction) add a row with the next Id;
        /// Delete.../Remove... delete the rows matched; the rest read the rows every given parameter
        /// matches (an empty cell matches any value).
        /// </summary>
        static object Plain(Call c, string name)
        {
            var table = Db.Store.Tables[name];
            if (Regex.IsMatch(c.Verb, "^(Delete|Remove)"))
            {
                var rows = table == null ? new List<DataRow>() : table.Rows.Cast<DataRow>().Where(r => Matches(table, r, c.Params)).ToList();
                rows.ForEach(table.Rows.Remove);
                return new Written(rows.Count);
            }
            if (Regex.IsMatch(c.Verb, "^(Set|Register|Insert|Add|Update|Repair|Rename)")) return Record(c, name, c.Verb == "Set");
            return table == null ? Column("Value", new object[0]) : Select(table, c);
        }

        /// <summary>Writes the call's parameters as a row of the plain table; a new record gets the next Id and the time (Recorded).</summary>
        internal static Written Record(Call c, string name, bool upsert)
        {
            var table = Db.Store.Tables[name];
            if (table == null)
            {
                table = Db.Store.Tables.Add(name);
                if (!upsert || c.Params.Count == 0) table.Columns.Add("Id");
                if (!upsert) table.Columns.Add("Recorded");
            }
            foreach (var p in c.Params.Where(p => PlainColumn(table, p.Key) == null)) table.Columns.Add(p.Key);
            string key = table.Columns[0].ColumnName;
            var match = c.Has("Id") ? c.Params.Where(p => p.Key == "Id").ToList() : c.Params.Take(Math.Max(1, c.Params.Count - 1)).ToList();
            var row = upsert && match.Count > 0 && !Db.Empty(match[0].Value) ? table.Rows.Cast<DataRow>().FirstOrDefault(r => Matches(table, r, match)) : null;
            if (row == null)
            {
                row = table.NewRow();
                row[key] = table.Rows.Count == 0 ? 1 : table.Rows.Cast<DataRow>().Max(r => Db.Int(r[key])) + 1;
                if (!upsert && table.Columns.Contains("Recorded")) row["Recorded"] = Db.To(DateTime.Now, table.Columns["Recorded"].DataType);
                table.Rows.Add(row);
            }
            foreach (var p in c.Params.Where(p => !(PlainColumn(table, p.Key) == key && Db.Empty(p.Value))))
                row[PlainColumn(table, p.Key)] = Db.To(p.Value, table.Columns[PlainColumn(table, p.Key)].DataType);
            return new Written(1, row[key]);
        }

        static bool Matches(DataTable table, DataRow row, IEnumerable<KeyValuePair<string, object>> filters) =>
            filters.All(p => Db.Empty(p.Value) || !(PlainColumn(table, p.Key) is string col) || Db.Empty(row[col]) || Db.Same(row[col], p.Value));

        static DataTable Select(DataTable table, Call c)
        {
            var answer = table.Clone();
            foreach (DataRow row in table.Rows)
                if (Matches(table, row, c.Params)) answer.ImportRow(row);
            return answer;
        }

        /// <summary>Entity rows in the cache shape: one group per result table, numbered from 1.</summary>
        static DataSet Shape(Call c, params List<DataRow>[] groups)
        {
            var ds = Db.Schema.Clone();
            ds.EnforceConstraints = false;
            var now = DateTime.Now;
            string commandId = c.CommandId();
            Add(ds.Tables["Commands"], "CommandId", commandId, "CommandName", c.Command.CommandText, "RetrievedTimeStamp", now, "CreationTimeStamp", now, "AccessedTimeStamp", now,
                "IsCacheModifiedElsewhere", "", "IsLockedForUpdate", "", "Dirty", "");
            for (int i = 0; i < c.Params.Count; i++)
                Add(ds.Tables["CommandParameters"], "ParameterId", commandId + "." + i, "CommandId", commandId, "ParameterName", c.Params[i].Key, "ParameterValue", Call.Text(c.Params[i].Value));
            for (int g = 0; g < groups.Length; g++)
            {
                string groupId = commandId + "." + (g + 1);
                Add(ds.Tables["Groups"], "GroupsId", groupId, "Sequence", g + 1, "RetrievedTimeStamp", now, "CreationTimeStamp", now, "AccessedTimeStamp", now, "IsCacheModifiedElsewhere", "", "IsLockedForUpdate", "");
                Add(ds.Tables["GroupsCommands"], "CommandId", commandId, "GroupsId", groupId, "Sequence", g + 1);
                foreach (var info in groups[g])
                {
                    if (ds.Tables["Info"].Rows.Find(info["EntityId"]) == null)
                    {
                        Copy(info, ds.Tables["Info"], now);
                        if (Db.TypeRow(info) is DataRow row) Computed(info, Copy(row, ds.Tables[row.Table.TableName], now));
                    }
                    Add(ds.Tables["InfoGroups"], "GroupsId", groupId, "EntityId", info["EntityId"]);
                }
            }
            // A column no stored row of its type holds (one the client keeps out of its saves, as an identity's holder) is
            // not answered: the client's merge then keeps its own value, where an empty one would overwrite it.
            foreach (var table in ds.Tables.Cast<DataTable>().Where(t => t.Rows.Count > 0 && Db.IsType(t.TableName)))
                foreach (var column in table.Columns.Cast<DataColumn>().Where(col => col.ColumnName != "EntityId"
                    && table.Rows.Cast<DataRow>().Concat(Db.Store.Tables[table.TableName].Rows.Cast<DataRow>()).All(r => r[col.ColumnName] is DBNull)).ToList())
                    table.Columns.Remove(column);
            return ds;
        }

        /// <summary>
        /// The columns a row answers computed from the store: a work order item the quantity its entries expect, a ratio
        /// the item that links it, a category its path of names from its root down, a property set its properties'
        /// descriptions and a property its values', each joined with ", ".
        /// </summary>
        static void Computed(DataRow info, DataRow copy)
        {
            int id = (int)info["EntityId"];
            Func<IEnumerable<int>, string> descriptions = ids => string.Join(", ", ids.Distinct().Select(Db.Find).Where(r => r != null).Select(r => Call.Text(r["Description"])));
            switch (copy.Table.TableName)
            {
                case "WorkOrderItemEntity": copy["Quantity"] = Stock.Quantity(info); break;
                case "RatioEntity":
                    if (Db.Links.Select("Relation = 'ItemEntity_RatioEntity' AND ChildId = " + id).FirstOrDefault() is DataRow link) copy["ItemId"] = link["ParentId"];
                    break;
                case "CategoryEntity": copy["FullPath"] = CategoryPath(info); break;
                case "PropertySetEntity": copy["PropertiesStringsList"] = descriptions(Db.Linked("PropertySetEntity_PropertyEntity", id)); break;
                case "PropertyEntity":
                    copy["PropertiesValuesStringsList"] = descriptions(Db.Linked("PropertyEntity_PropertyValueEntity", id)
                        .Concat(Db.All("PropertyValueEntity").Where(v => Db.Int(Db.Get(v, "PropertyId")) == id).Select(v => (int)v["EntityId"])));
                    break;
            }
        }

        static void Add(DataTable table, params object[] pairs)
        {
            var row = table.NewRow();
            for (int i = 0; i < pairs.Length; i += 2) row[(string)pairs[i]] = pairs[i + 1];
            table.Rows.Add(row);
        }

        static DataRow Copy(DataRow source, DataTable target, DateTime now)
        {
            var row = target.NewRow();
            foreach (DataColumn column in target.Columns)
                if (source.Table.Columns.Contains(column.ColumnName) && column.ColumnName != Db.Secret) row[column] = source[column.ColumnName];
            if (target.TableName == "Info")
            {
                row["RetrievedTimeStamp"] = now;
                row["AccessedTimeStamp"] = now;
            }
            target.Rows.Add(row);
            return row;
        }

        public static object AsScalar(object answer, Call c)
        {
            switch (answer)
            {
                // A search read as one id answers 0 for none (the accounts' generic price lists).
                case List<DataRow> rows: return rows.Select(r => r["EntityId"]).FirstOrDefault() ?? (c.Verb.StartsWith("Search") ? (object)0 : null);
                case DataTable table:
                    var column = table.Columns.Cast<DataColumn>().FirstOrDefault(col => !c.Has(col.ColumnName));
                    return table.Rows.Count == 0 || column == null || table.Rows[0][column] is DBNull ? null : table.Rows[0][column];
                case Written written: return written.Id ?? written.Rows;
                case DataSet _: return null;
                default: return answer;
            }
        }

        /// <summary>ExecuteNonQuery's answer: ResultTable.RowsAffected and OutputTable (ParamName, ParamValue) for the output parameters.</summary>
        public static DataSet AsWritten(object answer, Call c)
        {
            var written = answer as Written ?? new Written(answer is List<DataRow> rows ? rows.Count : answer is DataTable table ? table.Rows.Count : answer == null ? 0 : 1);
            var ds = new DataSet("Results");
            ds.Tables.Add("ResultTable").Columns.Add("RowsAffected", typeof(int));
            ds.Tables["ResultTable"].Rows.Add(written.Rows);
            var outputs = ds.Tables.Add("OutputTable");
            outputs.Columns.Add("ParamName");
            outputs.Columns.Add("ParamValue");
            foreach (string name in c.Outputs)
                outputs.Rows.Add(name, Call.Text(name == "EntityId" && written.Id != null ? written.Id : c[name]));
            return ds;
        }

        public static DataSet AsDataSet(object answer, Call c)
        {
            switch (answer)
            {
                case DataSet ds: return ds;
                case List<DataRow> rows: return Shape(c, new[] { rows }.Concat(Stock.OrderParts(rows)).ToArray());
                case Written _: return AsWritten(answer, c);
                case DataTable table:
                    var plain = new DataSet("Results");
                    plain.Tables.Add(table.Copy());
                    return plain;
                default:
                    return AsDataSet(Column("Value", answer == null ? new object[0] : new[] { answer }), c);
            }
        }
    }
}
