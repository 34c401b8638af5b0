// The data service stand-in's report procedures: a report type's parameters, and each report command's
// tables ("Table", "Table1", ... with the columns of its data set schema, Schemas/Reports/*.xsd) computed
// from the stored stock, orders and entries. Dates compare by day; an empty parameter filters nothing.
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Text.RegularExpressions;

namespace Obtavo.DataService
{
    static class Reports
    {
        public static readonly Dictionary<string, Func<Call, object>> Handlers = new Dictionary<string, Func<Call, object>>(StringComparer.OrdinalIgnoreCase)
        {
            ["Reports_GetParameters"] = c =>
            {
                var table = Table(null, "Name", "Value", typeof(object), "DataType");
                foreach (var row in Db.Store.Tables["Reports_Parameters"].Rows.Cast<DataRow>().Where(r => Db.Same(r["ReportTypeId"], c["Id"])))
                    table.Rows.Add(row["Name"], null, row["DataType"]);
                return table;
            },
            ["Reports_Inventory"] = c =>
            {
                var rows = OnHand(c).GroupBy(r => Key(r, "ItemId", "LocationId", "RatioId", "ConditionTypeId")).Select(g => new { g, Items = g.Sum(r => Db.Int(r["ItemQuantity"])) }).ToList();
                int balance = Db.Int(c["Balance"]);
                var answer = Table("Table", "CounterId", typeof(int), "CounterNumber", "Item Name", "Description", "Manufacturer", "Package Type", "Condition", "Ratio", "LocationFullPath", "Cartons", typeof(int), "Quantity", typeof(int));
                if (balance == 2 || balance == 3)
                    foreach (var s in rows.Where(s => s.Items != 0))
                    {
                        var first = s.g.First();
                        var item = Db.Find(Db.Int(first["ItemId"]));
                        answer.Rows.Add(Counter(item).Concat(new object[] { item["Name"], item["Description"], Name(item, "ManufacturerId"), Name(item, "PackageTypeId"),
                            Lookup("WorkOrderEntry_ConditionTypes", first["ConditionTypeId"]), Name(first, "RatioId"), PathOf(first["LocationId"]), s.g.Sum(r => Db.Int(r["CartonQuantity"])), s.Items }).ToArray());
                    }
                // Items with no stock (0, 3) or whose stock adds up to nothing (1) get one empty row.
                var held = rows.GroupBy(s => Db.Int(s.g.First()["ItemId"])).ToDictionary(g => g.Key, g => g.Sum(s => s.Items));
                foreach (var item in Items(c).Where(i => balance == 1 ? held.TryGetValue((int)i["EntityId"], out int total) && total == 0 : balance != 2 && !held.ContainsKey((int)i["EntityId"])))
                    answer.Rows.Add(Counter(item).Concat(new object[] { item["Name"], item["Description"], Name(item, "ManufacturerId"), Name(item, "PackageTypeId"), null, null, null, 0, 0 }).ToArray());
                return Ordered(answer, c, Table1("Account", Db.Find(Db.Int(c["OwnerId"]))?["Name"], "Filters", c["Filters"], "OrderBy", c["OrderBy"], "StartDate", c["StartDate"], "EndDate", c["EndDate"]));
            },
            ["Reports_InventoryVolume"] = c =>
            {
                var answer = Table("Table", "CounterId", typeof(int), "CounterNumber", "Item Name", "Manufacturer", "Ratio", "LocationFullPath", "Cartons", typeof(int), "CartonSize", typeof(decimal), "Volume", typeof(decimal));
                foreach (var g in OnHand(c).GroupBy(r => Key(r, "ItemId", "LocationId", "RatioId")).Where(g => g.Sum(r => Db.Int(r["ItemQuantity"])) != 0))
                {
                    var item = Db.Find(Db.Int(g.First()["ItemId"]));
                    int cartons = g.Sum(r => Db.Int(r["CartonQuantity"]));
                    decimal size = Decimal(Db.Find(Db.Int(g.First()["RatioId"])), "TotalCartonSize") / 1728; // cubic inches to the cubic feet the price is per
                    answer.Rows.Add(Counter(item).Concat(new object[] { item["Name"], Name(item, "ManufacturerId"), Name(g.First(), "RatioId"), PathOf(g.First()["LocationId"]), cartons, size, cartons * size }).ToArray());
                }
                decimal volume = answer.Rows.Cast<DataRow>().Sum(r => (decimal)r["Volume"]), charge = volume * Decimal(c["Price"]);
                if (c["MinCharge"] != null) charge = Math.Max(charge, Decimal(c["MinCharge"]));
                if (c["MaxCharge"] != null) charge = Math.Min(charge, Decimal(c["MaxCharge"]));
                if (c["Discount"] != null) charge = charge * (100 - Decimal(c["Discount"])) / 100;
                return Ordered(answer, c, Table1("Account", Db.Find(Db.Int(c["OwnerId"]))?["Name"], "Filters", c["Filters"], "EndDate", c["EndDate"], "Price", c["Price"], "MinCharge", c["MinCharge"],
                    "MaxCharge", c["MaxCharge"], "Discount", c["Discount"], "TotalVolume", volume, "Charge", charge));
            },
            ["Reports_ItemActivity"] = c =>
            {
                var places = Places(c["LocationId"]);
                var answer = Table("Table", "CounterId", typeof(int), "CounterNumber", "Date", typeof(DateTime), "OrderType", "Direction", "Location", "Quantity", typeof(int), "Balance", typeof(int));
                int balance = Db.Int(c["Balance"]);
                foreach (var e in Db.All("WorkOrderEntryEntity").Where(e => Stock.Posted(e) && Db.Same(Stock.ItemOf(e), c["ItemId"]) && InDays(Db.Get(e, "ActualPostDate"), c)
                    && (places == null || places.Contains(Db.Int(Db.Get(e, "LocationId"))))).OrderBy(e => Db.Get(e, "ActualPostDate")))
                {
                    var order = Db.Find(Db.Int(OrderOf(e)));
                    int quantity = Items(e, "ActualQuantity");
                    answer.Rows.Add(Counter(order).Concat(new object[] { Db.Get(e, "ActualPostDate"), order == null ? null : Lookup("WorkOrders_Types", Db.Get(order, "WorkOrderTypeId")), Way(e), PathOf(Db.Get(e, "LocationId")), quantity, balance }).ToArray());
                    balance += Db.Int(Db.Get(e, "Direction")) == 2 ? -quantity : quantity;
                }
                return Set(answer, Table1("ReportTitle", c["ReportTitle"], "Filters", c["Filters"], "StartDate", c["StartDate"], "EndDate", c["EndDate"], "Balance", c["Balance"]));
            },
            ["Reports_WorkOrderLog"] = c =>
            {
                var places = Db.Int(c["LocationId"]) == -1 ? null : Places(c["LocationId"]);
                var answer = Table("Table", "CounterId", typeof(int), "CounterNumber", "Date", typeof(DateTime), "Item Name", "Description", "Location", "Direction", "Expected", typeof(int), "Actual", typeof(int));
                foreach (var e in Entries(c).Where(e => InDays(DateOf(e), c) && (places == null || places.Contains(Db.Int(Db.Get(e, "LocationId")))))
                    .OrderBy(e => DateOf(e) as DateTime?).ThenBy(e => Db.Int(Db.Find(Db.Int(OrderOf(e)))?["Number"])))
                {
                    var item = Db.Find(Db.Int(Stock.ItemOf(e)));
                    answer.Rows.Add(Counter(Db.Find(Db.Int(OrderOf(e)))).Concat(new object[] { DateOf(e), item?["Name"], item?["Description"], PathOf(Db.Get(e, "LocationId")), Way(e),
                        Db.Int(Db.Get(e, "ExpectedQuantity")), Db.Int(Db.Get(e, "ActualQuantity")) }).ToArray());
                }
                return Set(answer, Table1("AlternativeTitle", c["AlternativeTitle"], "Filters", c["Filters"], "StartDate", c["StartDate"], "EndDate", c["EndDate"]));
            },
            ["Reports_WorkOrder"] = c =>
            {
                var order = Orders(c).FirstOrDefault();
                var head = Table("Table", "CounterId", typeof(int), "CounterNumber", "OrderType", "Account", "OrderDate", typeof(DateTime), "PostDate", typeof(DateTime), "ShipFrom", "ShipTo", "Remarks");
                if (order != null)
                    head.Rows.Add(Counter(order).Concat(new object[] { Lookup("WorkOrders_Types", Db.Get(order, "WorkOrderTypeId")), Name(order, "OwnerId"), Db.Get(order, "OrderCreationDate"),
                        Db.Get(order, "ActualPostDate"), Name(order, "ShipFromContactId"), Name(order, "ShipToContactId"), Db.Get(order, "Remarks") }).ToArray());
                var entries = Table("Table2", "Item Name", "Description", "Manufacturer", "Location", "Ratio", "Condition", "Expected", typeof(int), "Actual", typeof(int), "Date", typeof(DateTime));
                foreach (var e in Entries(c))
                {
                    var item = Db.Find(Db.Int(Stock.ItemOf(e)));
                    entries.Rows.Add(item?["Name"], item?["Description"], item == null ? null : Name(item, "ManufacturerId"), PathOf(Db.Get(e, "LocationId")), Name(e, "RatioId"),
                        Lookup("WorkOrderEntry_ConditionTypes", Db.Get(e, "ConditionTypeId")), Db.Int(Db.Get(e, "ExpectedQuantity")), Db.Int(Db.Get(e, "ActualQuantity")), DateOf(e));
                }
                return Set(head, References(c, "Table1"), entries);
            },
            ["Reports_PackingList"] = c =>
            {
                var order = Orders(c).FirstOrDefault();
                var head = Table("Table", "CounterId", typeof(int), "CounterNumber", "Account", "ShipTo", "OrderDate", typeof(DateTime), "Remarks");
                if (order != null)
                    head.Rows.Add(Counter(order).Concat(new object[] { Name(order, "OwnerId"), Name(order, "ShipToContactId"), Db.Get(order, "OrderCreationDate"), Db.Get(order, "Remarks") }).ToArray());
                var items = Table("Table1", "Item Name", "Description", "Ratio", "Cartons", typeof(int), "Quantity", typeof(int));
                foreach (var g in Entries(c).GroupBy(e => Call.Text(Stock.ItemOf(e)) + "|" + Call.Text(Db.Get(e, "RatioId"))))
                {
                    var item = Db.Find(Db.Int(Stock.ItemOf(g.First())));
                    items.Rows.Add(item?["Name"], item?["Description"], Name(g.First(), "RatioId"), g.Sum(Cartons), g.Sum(e => Items(e, Quantity(e))));
                }
                return Set(head, items);
            },
            ["Reports_BillOfLading"] = c =>
            {
                var orders = Orders(c);
                var heads = Table("Table1", "CounterId", typeof(int), "CounterNumber", "Account", "OrderDate", typeof(DateTime), "Remarks");
                foreach (var order in orders)
                    heads.Rows.Add(Counter(order).Concat(new object[] { Name(order, "OwnerId"), Db.Get(order, "OrderCreationDate"), Db.Get(order, "Remarks") }).ToArray());
                var items = Table("Table2", "Item Name", "Description", "Cartons", typeof(int), "Quantity", typeof(int), "Weight", typeof(decimal));
                foreach (var g in Entries(c).GroupBy(e => Call.Text(Stock.ItemOf(e))))
                {
                    var item = Db.Find(Db.Int(g.Key));
                    items.Rows.Add(item?["Name"], item?["Description"], g.Sum(Cartons), g.Sum(e => Items(e, Quantity(e))), g.Sum(e => Cartons(e) * Decimal(Db.Find(Db.Int(Db.Get(e, "RatioId"))), "Weight")));
                }
                var totals = Table1("NumberOfPallets", orders.Sum(o => Db.Int(Db.Get(o, "NumberOfPallets"))), "TotalCartons", items.Rows.Cast<DataRow>().Sum(r => (int)r["Cartons"]),
                    "TotalWeight", items.Rows.Cast<DataRow>().Sum(r => (decimal)r["Weight"]));
                totals.TableName = "Table3";
                var first = orders.FirstOrDefault();
                var parties = Table1("ShipToBusinessName", first == null ? null : Name(first, "ShipToContactId"), "ShipFromBusinessName", first == null ? null : Name(first, "ShipFromContactId"),
                    "BillToBusinessName", first == null ? null : Name(first, "BillToContactId"), "CustomBroker", "");
                parties.TableName = "Table5";
                var shipping = Table("Table7", "Carrier", "CarrierInitials", "ShippingMethod", "PaymentMethod", "DriverName", "CarrierBillOfLading", "SealNumber", "TrailerNumber", "BillInstructions");
                foreach (var s in Owned(orders, "ShippingReferenceEntity"))
                    shipping.Rows.Add(Name(Db.Linked("ShippingReferenceEntity_Carrier", (int)s["EntityId"]).FirstOrDefault()), "", Name(s, "ShippingMethodTypeId"), Name(s, "PaymentMethodId"),
                        Db.Get(s, "DriverName"), Db.Get(s, "CarrierBillOfLading"), Db.Get(s, "SealNumber"), Db.Get(s, "TrailerNumber"), Db.Get(s, "Instructions"));
                var classes = Table("Table11", "ClassName", "Description");
                foreach (var s in Owned(orders, "ShipmentClassEntity")) classes.Rows.Add(s["Name"], s["Description"]);
                return Set(References(c, "Table"), heads, items, totals, parties, shipping, classes);
            },
        };

        /// <summary>A table of the named columns (strings unless a type follows the name).</summary>
        static DataTable Table(string name, params object[] columns)
        {
            var table = new DataTable(name ?? "Table");
            for (int i = 0; i < columns.Length; i++)
                table.Columns.Add((string)columns[i], i + 1 < columns.Length && columns[i + 1] is Type type ? columns[++i] as Type : typeof(string));
            return table;
        }

        /// <summary>The one-row table of values sent or computed (name, value pairs).</summary>
        static DataTable Table1(params object[] pairs)
        {
            var table = new DataTable("Table1");
            for (int i = 0; i < pairs.Length; i += 2) table.Columns.Add((string)pairs[i], pairs[i + 1] is DateTime ? typeof(DateTime) : pairs[i + 1] is decimal ? typeof(decimal) : pairs[i + 1] is int ? typeof(int) : typeof(string));
            table.Rows.Add(Enumerable.Range(0, pairs.Length / 2).Select(i => pairs[2 * i + 1] ?? (object)DBNull.Value).ToArray());
            return table;
        }

        static DataSet Set(params DataTable[] tables)
        {
            var set = new DataSet("Results");
            foreach (var table in tables) set.Tables.Add(table);
            return set;
        }

        // OrderBy "M": by manufacturer then item; else by item then location.
        static DataSet Ordered(DataTable rows, Call c, DataTable head)
        {
            rows.DefaultView.Sort = Call.Text(c["OrderBy"]) == "M" ? "Manufacturer, [Item Name]" : "[Item Name], LocationFullPath";
            return Set(rows.DefaultView.ToTable(), head);
        }

        static object[] Counter(DataRow info) => new object[] { info == null ? 0 : Db.Int(info["CounterId"]), info?["Number"] };

        static string Key(DataRow row, params string[] columns) => string.Join("|", columns.Select(k => Call.Text(row[k])));

        static object Name(object id) => Db.Find(Db.Int(id))?["Name"];

        static object Name(DataRow row, string column) => Name(row.Table.Columns.Contains(column) ? row[column] : Db.Get(row, column));

        static object Lookup(string table, object id) => Db.Store.Tables[table].Rows.Cast<DataRow>().Where(r => Db.Same(r[0], id)).Select(r => r[1]).FirstOrDefault();

        static decimal Decimal(object value) => decimal.TryParse(Call.Text(value), out decimal d) ? d : 0;

        static decimal Decimal(DataRow info, string column) => info == null ? 0 : Decimal(Db.Get(info, column));

        /// <summary>A location's path from its warehouse down, names joined by "\".</summary>
        static string PathOf(object location)
        {
            var names = new List<string>();
            for (var place = Db.Find(Db.Int(location)); place != null && names.Count < 20; place = Db.Find(Db.Int(Db.Get(place, "ParentLocationId"))))
                names.Insert(0, Call.Text(place["Name"]));
            return names.Count == 0 ? null : string.Join("\\", names);
        }

        static List<int> Ids(object list) => Regex.Matches(Call.Text(list), "\\d+").Cast<Match>().Select(m => int.Parse(m.Value)).ToList();

        /// <summary>The locations of a list and every one under them; Nothing for an empty list (any place).</summary>
        static HashSet<int> Places(object list) => Ids(list).Count == 0 ? null : new HashSet<int>(Ids(list).SelectMany(Stock.Below));

        static bool InDays(object date, Call c) => date is DateTime d && (!(c["StartDate"] is DateTime start) || d.Date >= start.Date) && (!(c["EndDate"] is DateTime end) || d.Date <= end.Date);

        /// <summary>The account's items that the item filters (ItemId, ManufacturerId, PackageTypeId) keep.</summary>
        static IEnumerable<DataRow> Items(Call c) => Db.All("ItemEntity").Where(i => Db.Same(i["OwnerId"], c["OwnerId"])
            && new[] { "ItemId", "ManufacturerId", "PackageTypeId" }.All(k => Db.Empty(c[k]) || Db.Same(k == "ItemId" ? i["EntityId"] : Db.Get(i, k), c[k])));

        /// <summary>The account's stock rows recorded up to EndDate's day that the stock filters keep.</summary>
        static IEnumerable<DataRow> OnHand(Call c)
        {
            var items = new HashSet<int>(Items(c).Select(i => (int)i["EntityId"]));
            var places = Places(c["LocationId"]);
            return Stock.Rows(k => k == "OwnerId" ? c[k] : null).Where(r => items.Contains(Db.Int(r["ItemId"]))
                && (!(c["EndDate"] is DateTime end) || !DateTime.TryParse(Call.Text(r["Recorded"]), out DateTime d) || d.Date <= end.Date)
                && (Db.Empty(c["ConditionType"]) || Db.Same(r["ConditionTypeId"], c["ConditionType"])) && (Db.Empty(c["RatioType"]) || Db.Same(Name(r["RatioId"]), c["RatioType"]))
                && (places == null || places.Contains(Db.Int(r["LocationId"])))).ToList();
        }

        /// <summary>An entry's work order: its WorkOrderId, its item's, or the order its item is linked to.</summary>
        static object OrderOf(DataRow entry)
        {
            object item = Stock.ItemEntry(entry);
            return Db.Get(entry, "WorkOrderId") ?? (Db.Find(Db.Int(item)) is DataRow row ? Db.Get(row, "WorkOrderId") : null)
                ?? Db.Links.Select("Relation = 'WorkOrderEntity_WorkOrderItemEntity' AND ChildId = " + Db.Int(item)).Select(r => r["ParentId"]).FirstOrDefault();
        }

        static List<DataRow> Orders(Call c) => Ids(c["WorkOrderId"]).Select(Db.Find).Where(o => o != null).ToList();

        /// <summary>The entries of the orders sent in the Direction list (any when empty), posted (PostType 1) or pending, of ItemId when given.</summary>
        static IEnumerable<DataRow> Entries(Call c)
        {
            var orders = new HashSet<int>(Ids(c["WorkOrderId"]));
            var ways = Ids(c["Direction"]);
            var items = Ids(c["ItemId"]);
            return Db.All("WorkOrderEntryEntity").Where(e => orders.Contains(Db.Int(OrderOf(e))) && (ways.Count == 0 || ways.Contains(Db.Int(Db.Get(e, "Direction"))))
                && Stock.Posted(e) == (Db.Int(c["PostType"]) == 1) && (items.Count == 0 || items.Contains(Db.Int(Stock.ItemOf(e))))).ToList();
        }

        /// <summary>The day an entry counts on: posted ones their post date, pending ones their expected date.</summary>
        static object DateOf(DataRow e) => Stock.Posted(e) ? Db.Get(e, "ActualPostDate")
            : Db.Get(e, Db.Int(Db.Get(e, "Direction")) == 1 ? "ExpectedArrivalDate" : "ExpectedDepartureDate") ?? Db.Get(e, "EntryCreationDate");

        static string Way(DataRow e) => Db.Int(Db.Get(e, "Direction")) == 2 ? "Out" : "In";

        static string Quantity(DataRow e) => Stock.Posted(e) ? "ActualQuantity" : "ExpectedQuantity";

        static int Cartons(DataRow e) => Db.Int(Db.Get(e, Quantity(e)));

        /// <summary>Cartons of an entry in items: times its ratio (1 when none).</summary>
        static int Items(DataRow e, string column) => Db.Int(Db.Get(e, column)) * Math.Max(1, Db.Int(Db.Find(Db.Int(Db.Get(e, "RatioId"))) is DataRow ratio ? Db.Get(ratio, "Ratio") : 1));

        /// <summary>The entities of a type that the orders hold: linked to them or naming them in OrderId.</summary>
        static List<DataRow> Owned(List<DataRow> orders, string type) => orders.SelectMany(o => Db.Linked("WorkOrderEntity_" + type, (int)o["EntityId"]).Select(Db.Find)
            .Concat(Db.All(type).Where(r => Db.Same(Db.Get(r, "OrderId"), o["EntityId"])))).Where(r => r != null).Distinct().ToList();

        static DataTable References(Call c, string name)
        {
            var table = Table(name, "ReferenceTypeName", "ReferenceNumber");
            foreach (var r in Owned(Orders(c), "ReferenceEntity")) table.Rows.Add(Name(r, "ReferenceTypeId"), Db.Get(r, "ReferenceNumber"));
            return table;
        }
    }
}
