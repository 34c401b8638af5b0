// The data service stand-in's stock procedures. Posting is driven by the client: each posted entry
// sends signed quantities (Inventory_Set), which this service keeps in the plain table Inventory and
// adds up for the quantity, balance and history queries; work order entries give activity and
// allocations.
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace Obtavo.DataService
{
    static class Stock
    {
        static readonly string[] Keys = { "ItemId", "LocationId", "RatioId", "ConditionTypeId", "ConfigurationId" };

        public static readonly Dictionary<string, Func<Call, object>> Handlers = new Dictionary<string, Func<Call, object>>(StringComparer.OrdinalIgnoreCase)
        {
            ["Inventory_Set"] = c => Procedures.Record(c, "Inventory", false),
            ["Inventory_GetInventoryQuantitiesByItem"] = c => Sums(Rows(k => c[k])),
            ["Inventory_GetInventoryQuantities"] = c => Db.All("ItemEntity").Where(i => Db.Same(i["OwnerId"], c["OwnerId"]) && Balanced(i, Db.Int(c["Balance"]))).ToList(),
            ["InventoryItems_GetQuantityFromEntries"] = c => Total(Rows(k => c[k]).Where(r => InDates(r["Recorded"], c))),
            ["Warehouse_HasInventory"] = c =>
            {
                var warehouse = Db.Find(Db.Int(c["WarehouseId"]));
                var locations = new HashSet<int>(Below(warehouse == null ? 0 : Db.Int(Db.Get(warehouse, "RootLocationId"))));
                var rows = Rows(k => c[k]).Where(r => locations.Contains(Db.Int(r["LocationId"]))).ToList();
                return Db.Int(c["OnlyHistory"]) == 1 ? Procedures.Column("Id", rows.Select(r => r["Id"])) : Sums(rows);
            },
            ["Inventory_Repair"] = c =>
            {
                var table = Db.Store.Tables["Inventory"];
                foreach (var row in Rows(k => c[k]).ToList()) table.Rows.Remove(row);
                foreach (var entry in Entries(Db.Int(c["OwnerId"])).Where(Posted))
                {
                    int cartons = (Db.Int(Db.Get(entry, "Direction")) == 2 ? -1 : 1) * Db.Int(Db.Get(entry, "ActualQuantity"));
                    var ratio = Db.Find(Db.Int(Db.Get(entry, "RatioId")));
                    var row = table.NewRow();
                    row["Id"] = table.Rows.Count == 0 ? 1 : table.Rows.Cast<DataRow>().Max(r => Db.Int(r["Id"])) + 1;
                    foreach (var key in Keys.Skip(1)) row[key] = Call.Text(Db.Get(entry, key));
                    row["ItemId"] = Call.Text(ItemOf(entry));
                    row["CartonQuantity"] = cartons;
                    row["ItemQuantity"] = cartons * Math.Max(1, ratio == null ? 1 : Db.Int(Db.Get(ratio, "Ratio")));
                    row["Recorded"] = Call.Text(Db.Get(entry, "ActualPostDate") ?? DateTime.Now);
                    table.Rows.Add(row);
                }
                return new Written(1);
            },
            // Cartons that pending outgoing entries hold at one place, less those of the given work order item.
            ["Inventory_GetAllocatedItems"] = c => Db.All("WorkOrderEntryEntity")
                .Where(e => !Posted(e) && Db.Int(Db.Get(e, "Direction")) == 2 && Keys.Skip(1).All(k => Db.Same(Db.Get(e, k), c[k])) && Db.Int(ItemEntry(e)) != Db.Int(c["WorkOrderItemId"]))
                .Sum(e => Db.Int(Db.Get(e, "ActualQuantity"))),
            // A ratio has activity once a posted entry used it (its own item refers to it all along).
            ["MasterCartonRatio_HasActivity"] = c => Db.All("WorkOrderEntryEntity").Where(e => Posted(e) && Db.Same(Db.Get(e, "RatioId"), c["Id"])).Select(e => e["EntityId"]).FirstOrDefault(),
            ["WorkOrderEntry_GetInventoryItem"] = c => Db.Find(Db.Int(c["Id"])) is DataRow entry ? ItemOf(entry) : null,
            ["Activity_GetItemActivity"] = c => Entries(Db.Int(c["OwnerId"])).Where(e => Posted(e) && Db.Same(ItemOf(e), c["ItemId"]) && InDates(Db.Get(e, "ActualPostDate"), c)
                && (Db.Empty(c["LocationId"]) || Db.Same(Db.Get(e, "LocationId"), c["LocationId"]))).ToList(),
            // The entries that continue one (the same work order item), their dashes and the dashed number.
            ["WorkOrderEntry_HasPending"] = c => Siblings(c).Where(e => !Posted(e)).Select(e => e["EntityId"]).FirstOrDefault(),
            ["WorkorderEntry_GetTopDash"] = c => Siblings(c).Select(e => (object)Db.Int(Db.Get(e, "Dash"))).DefaultIfEmpty(null).Max(),
            ["WorkOrderEntry_GetWorkorderDash"] = c =>
            {
                var entry = Db.Find(Db.Int(c["EntryId"]));
                var order = entry == null ? null : Db.Find(Db.Int(Db.Get(entry, "WorkOrderId")));
                return Procedures.Column("WorkorderDash", new object[] { Call.Text(order?["Number"]) + "-" + Call.Text(entry == null ? null : Db.Get(entry, "Dash")) });
            },
            ["MasterCartonRatio_GetGenericPrices"] = c => Db.All("PriceEntity").Where(p => Db.Same(Db.Get(p, "RatioId"), c["EntityId"])
                && Db.Find(Db.Int(Db.Get(Db.Find(Db.Int(Db.Get(p, "PriceListItemId"))) ?? p, "PriceListId"))) is DataRow list
                && Db.Same(Db.Get(list, "PriceListTypeId"), c["PriceListTypeId"]) && Db.Get(list, "IsGeneric") is bool generic && generic)
                .Select(p => p["EntityId"]).FirstOrDefault(),
        };

        /// <summary>The stock rows of the owner's items (OwnerId) that match the Keys given.</summary>
        internal static IEnumerable<DataRow> Rows(Func<string, object> value)
        {
            var table = Db.Store.Tables["Inventory"];
            int owner = Db.Int(value("OwnerId"));
            return table.Rows.Cast<DataRow>().Where(r => (owner == 0 || Db.Int(Db.Find(Db.Int(r["ItemId"]))?["OwnerId"]) == owner)
                && Keys.All(k => Db.Empty(value(k)) || Db.Same(r[k], value(k)))).ToList();
        }

        static DataTable Sums(IEnumerable<DataRow> rows)
        {
            var table = new DataTable("Table");
            foreach (var key in Keys) table.Columns.Add(key, typeof(int));
            table.Columns.Add("Description");
            table.Columns.Add("ItemQuantity", typeof(int));
            table.Columns.Add("CartonQuantity", typeof(int));
            foreach (var g in rows.GroupBy(r => string.Join("|", Keys.Select(k => Call.Text(r[k])))))
            {
                int items = g.Sum(r => Db.Int(r["ItemQuantity"])), cartons = g.Sum(r => Db.Int(r["CartonQuantity"]));
                if (items == 0 && cartons == 0) continue;
                var first = g.First();
                table.Rows.Add(Keys.Select(k => (object)Db.Int(first[k])).Concat(new object[] { Call.Text(Db.Find(Db.Int(first["ItemId"]))?["Description"]), items, cartons }).ToArray());
            }
            return table;
        }

        static DataTable Total(IEnumerable<DataRow> rows) => Procedures.Column("TotalItemQuantity", new object[] { rows.Sum(r => Db.Int(r["ItemQuantity"])) });

        // InventoryBalance: 1 ZeroBalanced, 2 Balanced, 3 WithHistory; other values take every item.
        static bool Balanced(DataRow item, int balance)
        {
            var rows = Rows(k => k == "ItemId" ? item["EntityId"] : null).ToList();
            int total = rows.Sum(r => Db.Int(r["ItemQuantity"]));
            return balance == 1 ? rows.Count > 0 && total == 0 : balance == 2 ? total != 0 : balance != 3 || rows.Count > 0;
        }

        static bool InDates(object date, Call c) =>
            !DateTime.TryParse(Call.Text(date), out DateTime d) || (!(c["StartDate"] is DateTime start) || d >= start) && (!(c["EndDate"] is DateTime end) || d <= end);

        // An entry's PostTypeId is its post type (3 Posted); IsPosted says whether it was posted.
        internal static bool Posted(DataRow entry) => Db.Get(entry, "IsPosted") is bool posted ? posted : Db.Int(Db.Get(entry, "PostTypeId")) == 3;

        /// <summary>
        /// Whether a row belongs in the posted (or pending) list: an entry by its own post; an item when one of its
        /// entries is (pending also with none yet); an order by its PostTypeId 1, pending too while an item has a pending entry.
        /// </summary>
        internal static bool InList(DataRow row, bool posted)
        {
            int id = (int)row["EntityId"];
            switch (Db.TypeName(row["EntityTypeId"]))
            {
                case "WorkOrderEntryEntity": return Posted(row) == posted;
                case "WorkOrderItemEntity":
                    var entries = Db.Linked("WorkOrderItemEntity_WorkOrderEntryEntity", id).Select(Db.Find).Where(e => e != null).ToList();
                    return entries.Count == 0 ? !posted : entries.Any(e => Posted(e) == posted);
                default:
                    bool done = Db.Int(Db.Get(row, "PostTypeId")) == 1;
                    return posted ? done : !done || Db.Linked("WorkOrderEntity_WorkOrderItemEntity", id).Select(Db.Find).Any(i => i != null && InList(i, false));
            }
        }

        /// <summary>Work orders come with their references and shipping references (further groups), which the client finds by OrderId.</summary>
        internal static IEnumerable<List<DataRow>> OrderParts(List<DataRow> rows) =>
            rows.Count == 0 || Db.TypeName(rows[0]["EntityTypeId"]) != "WorkOrderEntity" ? new List<DataRow>[0]
            : new[] { "ReferenceEntity", "ShippingReferenceEntity" }.Select(type => rows.SelectMany(o => Db.Linked("WorkOrderEntity_" + type, (int)o["EntityId"])).Select(Db.Find).Where(r => r != null).ToList());

        /// <summary>A work order item's quantity: the item quantity its entries expect (ExpectedQuantity x the ratio's Ratio).</summary>
        internal static int Quantity(DataRow item)
        {
            var entries = Db.Linked("WorkOrderItemEntity_WorkOrderEntryEntity", (int)item["EntityId"]).Select(Db.Find).Where(e => e != null).ToList();
            // A transfer or repackage item holds both directions: it moves (or makes) what it takes in.
            if (entries.Select(e => Db.Int(Db.Get(e, "Direction"))).Distinct().Count() > 1) entries = entries.Where(e => Db.Int(Db.Get(e, "Direction")) == 1).ToList();
            return entries.Sum(e => Db.Int(Db.Get(e, "ExpectedQuantity")) * Math.Max(1, Db.Find(Db.Int(Db.Get(e, "RatioId"))) is DataRow ratio ? Db.Int(Db.Get(ratio, "Ratio")) : 1));
        }

        internal static object ItemEntry(DataRow entry) =>
            Db.Get(entry, "WorkOrderItemId") ?? Db.Links.Select("Relation = 'WorkOrderItemEntity_WorkOrderEntryEntity' AND ChildId = " + entry["EntityId"]).Select(r => r["ParentId"]).FirstOrDefault();

        internal static object ItemOf(DataRow entry) => Db.Find(Db.Int(ItemEntry(entry))) is DataRow item ? Db.Get(item, "ItemId") : null;

        static IEnumerable<DataRow> Entries(int owner) => Db.All("WorkOrderEntryEntity").Where(e => owner == 0 || Db.Int(Db.Find(Db.Int(ItemOf(e)))?["OwnerId"]) == owner);

        static IEnumerable<DataRow> Siblings(Call c)
        {
            var entry = Db.Find(Db.Int(c["EntryId"]));
            return entry == null ? new DataRow[0] : Db.All("WorkOrderEntryEntity").Where(e => e != entry && Db.Same(ItemEntry(e), ItemEntry(entry)));
        }

        /// <summary>A location and every location under it (ParentLocationId).</summary>
        internal static IEnumerable<int> Below(int location)
        {
            yield return location;
            foreach (var child in Db.All("LocationEntity").Where(l => Db.Int(Db.Get(l, "ParentLocationId")) == location && location != 0))
                foreach (int id in Below((int)child["EntityId"])) yield return id;
        }
    }
}
