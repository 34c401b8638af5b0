// What the data service stand-in holds on its first start: only what the program cannot make itself, so no
// business manager and no account (the Quick Setup Guide makes those): the counter types and the
// Administration counters, the user admin (password admin) linked to the Administrators role, the roles, the
// modules the main window's navigator shows, the countries the runtime knows, the report types with their
// parameters, the report date ranges, the uniqueness rules and the lookup lists. What a new manager or account
// gets from the database (counters, an account's categories and units) comes with its first save (Added).
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.Linq;

namespace Obtavo.DataService
{
    static class Seed
    {
        const string Panes = "Obtavo.Windows.Forms.Panes.";

        // Scope (1 Global, 2 Owner, 3 Admin) | module | start pane | child modules (name:pane[:the pane's load arguments], ...)
        static readonly string[] Modules =
        {
            "1|Business Management|ViewManagerPane|Manager Maintenance:WarehouseManagerPane,Warehouses:WarehousesViewPane,Stores:StoreViewPane,Accounts:ViewOwnersPane",
            "2|Order Management|WorkOrderViewPane|Work Orders:WorkOrderViewPane,Posted Work Orders:WorkOrderViewPostedPane,Transfer Orders:TransferOrderViewPane,Posted Transfer Orders:TransferOrderViewPostedPane,Repackage Orders:RepackageOrderViewPane",
            "2|CRM|CrmViewPane|",
            "2|Inventory Management|InventoryViewPane|Inventory:InventoryViewPane,Items:ItemsListPane,Assets:AssetViewPane,Cycle Counting:CycleCountingViewPane,Services:ServicesViewPane",
            "2|Financial Management|PriceListViewPane|Price Lists:PriceListViewPane,Purchase Orders:PurchaseOrderViewPane",
            "2|Reports|InventoryReportOptionPane|Inventory Report:InventoryReportOptionPane,Item Activity:InventoryItemActivityPane,Monthly Volume:InventoryReportMonthlyVolumePane,Log History:LogHistoryReportPane,Log Forecast:LogForecastReportPane",
            "2|Point of Sale (POS)|PosTransactionPane|",
            "3|Administration|UserManagementPane|User Management:UserManagementPane,Mail Settings:MailAdminPane,Counter Management:CounterManagePane:3,Currency Management:CurrencyViewPane",
        };

        // Counter types: scope (1 General, 2 Account, 3 Administration) | name | the entities it numbers (type[:WorkOrderTypeId])
        static readonly string[] CounterTypes =
        {
            "1|Account|OwnerEntity", "2|Work Order In|WorkOrderEntity:1", "2|Work Order Out|WorkOrderEntity:2", "2|Transfer Order|WorkOrderEntity:3",
            "2|Repackage Order|WorkOrderEntity:4", "2|Item|ItemEntity", "2|Contact|ContactEntity", "2|Price List|PriceListEntity", "3|Currency|CurrencyEntity",
        };

        // Report types: name | description | command | report class | data set schema (Schemas/Reports) | counted table | parameters
        const string StockParameters = "OwnerId Int32,OrderBy String,Filters String,Balance Int32,ItemId Int32,ManufacturerId Int32,PackageTypeId Int32,ConditionType Int32,RatioType String,LocationId Int32,StartDate DateTime,EndDate DateTime";
        const string LogParameters = "OwnerId Int32,WorkOrderId String,WorkOrderTypeId Int32,PostType Int32,Direction String,AlternativeTitle String,Filters String,LocationId Int32,StartDate DateTime,EndDate DateTime";
        const string OrderParameters = "WorkOrderId String,PostType Int32,WorkOrderTypeId Int32,ItemId String,WorkOrderFilter String,Direction String,AlternativeTitie String";
        static readonly string[] ReportTypes =
        {
            "InventoryReport|Inventory Report|stp_Reports_Inventory|InventoryReport|InventoryReport|2|" + StockParameters,
            "InventoryVolumeReport|Monthly Volume Report|stp_Reports_InventoryVolume|InventoryVolumeReport|InventoryVolumeReport|2|" + StockParameters.Replace("Balance Int32,", "")
                + ",Price Decimal,MinCharge Decimal,MaxCharge Decimal,Discount Decimal",
            "ItemActivityReport|Item Activity Report|stp_Reports_ItemActivity|ItemActivityReport|ItemActivityReport|2|ItemId Int32,OwnerId Int32,StartDate DateTime,EndDate DateTime,LocationId String,Balance Int32,ReportTitle String,Filters String",
            "HistoryInOutReport|History Report|stp_Reports_WorkOrderLog|HistoryReport|WorkOrderLogReport|2|" + LogParameters,
            "HistoryTransferRepackageReport|History Report|stp_Reports_WorkOrderLog|HistoryReport|WorkOrderLogReport|2|" + LogParameters,
            "ForecastInOutReport|Forecast Report|stp_Reports_WorkOrderLog|ForecastReport|WorkOrderLogReport|2|" + LogParameters,
            "ForecastTransferRepackageReport|Forecast Report|stp_Reports_WorkOrderLog|ForecastReport|WorkOrderLogReport|2|" + LogParameters,
            "InboundWorkOrder|Work Order In|stp_Reports_WorkOrder|WorkOrderReport|WorkOrderReport|2|" + OrderParameters,
            "OutboundWorkOrder|Work Order Out|stp_Reports_WorkOrder|WorkOrderReport|WorkOrderReport|2|" + OrderParameters,
            "PackingList|Packing List|stp_Reports_PackingList|PackingList|PackingList|2|" + OrderParameters,
            "BillOfLading|Bill of Lading|stp_Reports_BillOfLading|BillOfLading|BillOfLading|3|" + OrderParameters,
            "ConsolidatedWorkOrders|Bill of Lading|stp_Reports_BillOfLading|BillOfLading|BillOfLading|3|" + OrderParameters,
            "TransferOrderReport|Transfer Order|stp_Reports_WorkOrder|WorkOrderReport|WorkOrderReport|2|" + OrderParameters,
            "RepackageOrderReport|Repackage Order|stp_Reports_WorkOrder|WorkOrderReport|WorkOrderReport|2|" + OrderParameters,
        };

        // What makes an entity a duplicate of another (Entities_GetUniqueParams): class | procedure head | the parameters that
        // X_CheckUniqueness compares; the program reads each from the property of that name unless the entity supplies it.
        static readonly string[] Uniqueness =
        {
            "WarehouseEntity|Warehouses|Name", "CategoryEntity|Categories|ParentCatId,SupportedEntityTypeId,Name", "RoleEntity|Roles|Name", "UserEntity|Users|Name",
            "OwnerEntity|Owners|ManagerId,Name", "ManagerEntity|WarehouseManagers|Name", "ContactEntity|Contacts|Name", "ItemEntity|InventoryItems|OwnerId,Name",
            "ServiceEntity|Services|Name", "AssetEntity|Assets|Name,AssetTypeId", "AssetTypeEntity|AssetTypes|ManagerId,Name", "PriceListEntity|PriceLists|OwnerId,Name",
            "IdentityEntity|Identity|HolderId,Name", "ReferenceEntity|References|WorkorderId,ReferenceTypeId,ReferenceNumber", "LocationEntity|Locations|ParentLocationId,Name",
            "LocationTypeEntity|LocationTypes|Name", "RatioEntity|MasterCartonRatio|ItemId,PackageId,LengthUnitId,WeightUnitId,Ratio,Height,Width,Depth,Weight",
            "ManufacturerEntity|Manufacturers|OwnerId,Name", "PackageTypeEntity|PackageTypes|OwnerId,Name", "ShippingMethodEntity|ShippingMethods|OwnerId,Name",
            "PaymentMethodEntity|PaymentMethods|OwnerId,Name", "ShipmentClassEntity|ShipmentClasses|OwnerId,Name", "LengthUnitEntity|LengthUnits|OwnerId,Name",
            "WeightUnitEntity|WeightUnits|OwnerId,Name", "CycleCountingStatusEntity|CycleCountingStatuses|ManagerId,Name", "ReferenceTypeEntity|ReferencesTypes|Name",
            "DescriptionEntity|Descriptions|Name",
        };

        // Date ranges for the report panes: sequence | text | scope (DateRangeEntity.RangeScope) | range
        static readonly string[] DateRanges =
        {
            "0|Today|4|1", "1|Yesterday|4|2", "2|Last Week|5|1", "3|All Dates|11|0", "4|This Month|6|1", "5|Last Month|6|2",
            "6|Last 3 Months|6|3", "7|Last 6 Months|6|6", "8|Last Year|7|1", "9|Custom Selection|8|0",
        };

        // Column defaults the database gives an entity saved without them (a later save without them keeps the stored value).
        public static readonly Dictionary<string, KeyValuePair<string, object>> Defaults = new Dictionary<string, KeyValuePair<string, object>>
        {
            ["WorkOrderEntity"] = new KeyValuePair<string, object>("PostTypeId", 0), // Pending
            ["PropertySetEntity"] = new KeyValuePair<string, object>("Visibility", 1), // Visible
            ["OwnerEntity"] = new KeyValuePair<string, object>("EmptyPropertySetId", null), // given with the account's first save (Account)
        };

        static int Add(string type, params object[] pairs) =>
            Db.Add(type, Enumerable.Range(0, pairs.Length / 2).Select(i => new KeyValuePair<string, object>((string)pairs[2 * i], pairs[2 * i + 1])));

        static void Link(int parent, int child) => Db.Link(Db.TypeOfId(parent) + "_" + Db.TypeOfId(child), parent, child, true);

        static void Plain(string name, string columns, params string[] rows)
        {
            var table = Db.Store.Tables.Add(name);
            foreach (var column in columns.Split('|')) table.Columns.Add(column);
            foreach (var row in rows) table.Rows.Add(row.Split('|').Select(v => v.Length == 0 ? null : v).ToArray<object>());
        }

        static string Tree(string type, string collection) =>
            "<layout><node type=\"Obtavo.BusinessLogic." + type + "\"><property>" + collection + "</property></node></layout>";

        // The counters of one scope for one holder (none for Administration), each starting at 1.
        static void Counters(int scope, object holder)
        {
            foreach (var type in Db.All("CounterTypeEntity").Where(t => Db.Int(Db.Get(t, "ScopeId")) == scope))
                Add("CounterEntity", "Name", type["Name"], "CounterTypeId", type["EntityId"], "CounterTypeName", type["Name"], "HolderId", holder,
                    "InitialNumber", "1", "NextNumber", "1", "MaxNumber", "0", "IsInUse", "0", "ShowLeadingZeroes", false);
        }

        /// <summary>
        /// What a new entity gets from the database: a new manager its counters (the first, the business manager, is also the one
        /// the Manager Maintenance module opens: its load arguments), a new account its categories and counters, the column defaults
        /// it was saved without, an entity of a counted type its counter and the counter's next number (its
        /// holder's: the account's, else the manager's).
        /// </summary>
        public static void Added(int id)
        {
            var info = Db.Find(id);
            string type = Db.TypeName(info["EntityTypeId"]);
            if (type == "ManagerEntity")
            {
                Counters(1, id);
                foreach (var module in Db.All("ModuleEntity").Where(m => Db.Same(m["Name"], "Manager Maintenance") && Db.Get(m, "LoadArgs") == null))
                    Db.Set(module, "LoadArgs", id);
            }
            if (type == "OwnerEntity") Account(id);
            if (Defaults.TryGetValue(type, out var column) && Db.Get(info, column.Key) == null) Db.Set(info, column.Key, column.Value);
            var line = CounterTypes.Select(t => t.Split('|')).FirstOrDefault(t => t[2] == type || t[2] == type + ":" + Call.Text(Db.Get(info, "WorkOrderTypeId")));
            if (line == null) return;
            var counters = Db.All("CounterEntity").Where(r => Db.Same(Db.Get(r, "CounterTypeName"), line[1])).ToList();
            var counter = counters.FirstOrDefault(r => Db.Same(Db.Get(r, "HolderId"), Db.Get(info, line[0] == "2" ? "OwnerId" : "ManagerId"))) ?? (line[0] == "2" ? null : counters.FirstOrDefault());
            if (counter == null) return;
            int number = Db.Int(Db.Get(counter, "NextNumber"));
            Db.Set(info, "CounterId", counter["EntityId"]);
            Db.Set(info, "Number", number);
            Db.Set(counter, "NextNumber", number + 1);
            Db.Set(counter, "MaxNumber", number);
            Db.Set(counter, "IsInUse", "1");
        }

        // What an account holds from its start: the root categories of its items and contacts (All, Uncategorized) and
        // of its price lists (All, with the system categories Buy and Sell under it),
        // its counters, its length and weight units and package type "Carton", the first of each its default, and its empty configuration.
        static void Account(int owner)
        {
            Counters(2, owner);
            EmptyConfiguration(owner);
            foreach (var category in new[] { "ItemEntity|1|All Items", "ItemEntity|2|Unclassified", "ContactEntity|1|All Contacts", "ContactEntity|2|General" }.Select(t => t.Split('|')))
                Add("CategoryEntity", "Name", category[2], "Description", category[2], "FullPath", category[2], "OwnerId", owner,
                    "SupportedEntityTypeId", Db.TypeId(category[0]), "CategoryTypeId", int.Parse(category[1]));
            int prices = Add("CategoryEntity", "Name", "All Price Lists", "Description", "All Price Lists", "FullPath", "All Price Lists", "OwnerId", owner,
                "SupportedEntityTypeId", Db.TypeId("PriceListEntity"), "CategoryTypeId", 1);
            foreach (var name in new[] { "Buy", "Sell" })
                Add("CategoryEntity", "Name", name, "Description", name, "FullPath", "All Price Lists\\" + name, "OwnerId", owner, "ParentCategoryId", prices,
                    "SupportedEntityTypeId", Db.TypeId("PriceListEntity"), "CategoryTypeId", 3);
            var units = new[] { "LengthUnitEntity|Inch,Foot,Centimeter,Meter", "WeightUnitEntity|Pound,Ounce,Kilogram,Gram" }.Select(t => t.Split('|'))
                .Select(t => t[1].Split(',').Select(unit => Add(t[0], "Name", unit, "Description", unit, "OwnerId", owner)).ToList()).ToList();
            var info = Db.Find(owner);
            Db.Set(info, "DefaultLengthUnitId", units[0][0]);
            Db.Set(info, "DefaultWeightUnitId", units[1][0]);
            Db.Set(info, "DefaultPackageTypeId", Add("PackageTypeEntity", "Name", "Carton", "Description", "Carton", "OwnerId", owner));
        }

        /// <summary>
        /// An account's empty property set (hidden, EmptyPropertySetId) and the configuration of it without values that
        /// Owner_GetEmptyConfiguration answers: the configuration of the entries and stock given none.
        /// </summary>
        public static void EmptyConfiguration(int owner)
        {
            int set = Add("PropertySetEntity", "Name", "Empty", "Description", "Empty", "OwnerId", owner, "Visibility", 0);
            Db.Set(Db.Find(owner), "EmptyPropertySetId", set);
            Db.Link("OwnerEntity_EmptyConfiguration", owner, Add("ConfigurationEntity", "PropertySetId", set), true);
        }

        /// <summary>The uniqueness rules, a row a parameter after CurrentId (the entity itself, which its check leaves out).</summary>
        public static void UniqueParams() => Plain("Entities_UniqueParams", "ClassName|dbObject|ParamName|PropertyName", Uniqueness.Select(t => t.Split('|'))
            .SelectMany(t => ("CurrentId," + t[2]).Split(',').Select(name => t[0] + "|stp_" + t[1] + "_CheckUniqueness|" + name + "|" + name)).ToArray());

        public static void Fill()
        {
            // Name is the region name CountryEntity.CurrentCountry looks for; the combos show Description.
            foreach (var region in CultureInfo.GetCultures(CultureTypes.SpecificCultures).Select(c => new RegionInfo(c.Name)).GroupBy(r => r.Name).Select(g => g.First()).OrderBy(r => r.EnglishName))
                Add("CountryEntity", "Name", region.Name, "Description", region.EnglishName, "Alpha2Code", region.TwoLetterISORegionName, "Alpha3Code", region.ThreeLetterISORegionName);
            foreach (var type in CounterTypes.Select(t => t.Split('|')))
                Add("CounterTypeEntity", "Name", type[1], "Description", type[1], "ScopeId", int.Parse(type[0]));
            Counters(3, null);
            int user = Add("UserEntity", "Name", "admin", "Password", "admin", "FirstName", "System", "LastName", "Administrator", "IsSystemUser", true);
            int admins = Add("RoleEntity", "Name", "Administrators", "IsSystemRole", true);
            Add("RoleEntity", "Name", "Users", "IsDefaultRole", "True", "IsSystemRole", false);
            Link(user, admins);
            int sequence = 0;
            foreach (var line in Modules.Select(m => m.Split('|')))
            {
                int module = Add("ModuleEntity", "Name", line[1], "ScopeId", int.Parse(line[0]), "StartPane", Panes + line[2], "Sequence", ++sequence, "IconIndex", 0, "EditMode", 0);
                Link(admins, module);
                foreach (var child in line[3].Split(new[] { ',' }, System.StringSplitOptions.RemoveEmptyEntries).Select(ch => ch.Split(':')))
                    Link(admins, Add("ModuleEntity", "Name", child[0], "ScopeId", int.Parse(line[0]), "StartPane", Panes + child[1], "Sequence", ++sequence, "IconIndex", 0, "EditMode", 0, "ParentModuleId", module,
                        "LoadArgs", child.Length > 2 ? child[2] : null));
            }
            foreach (var type in new[] { "Warehouse|1|0", "Store|2|0", "Aisle|3|1", "Shelf|3|2", "Bin|3|3" }.Select(t => t.Split('|')))
                Add("LocationTypeEntity", "Name", type[0], "Description", type[0], "ZoningTypeId", int.Parse(type[1]), "HierarchyLevel", type[2]);
            foreach (var culture in new[] { "en-US", "fr-FR", "es-ES", "de-DE" })
                Add("CultureEntity", "Name", culture);
            Added(Add("CurrencyEntity", "Name", "US Dollar", "Description", "US Dollar", "Symbol", "$", "IsBaseCurrency", 1, "IsDefaultCurrency", true, "BaseRate", 1m));
            Plain("WorkOrders_Types", "WorkOrderTypeId|WorkOrderTypeName", "1|Work Order In", "2|Work Order Out", "3|Transfer Order", "4|Repackage Order");
            Plain("WorkOrderEntry_ConditionTypes", "ConditionTypeId|ConditionTypeName|RatioType", "1|Intact|", "2|Damaged|", "3|Loose|");
            Plain("WorkOrderEntry_PostTypes", "PostTypeId|PostTypeName", "1|Complete", "2|Incomplete", "3|Posted", "4|Missing", "5|Extra");
            Plain("PriceListTypes", "TypeId|Name", "1|Buy", "2|Sell");
            Plain("Services_Types", "ServiceTypeId|ServiceTypeName|Description|ManagerId", "1|Handling|Handling of goods|", "2|Storage|Storage of goods|");
            Plain("MasterCartonRatioType", "MasterCartonRatioTypeId|Name", "1|Each", "2|Inner Pack", "3|Master Carton", "4|Pallet");
            Plain("MontlyVolumePriceData", "OwnerId|Price|MaximumCharge|MinimumCharge|Discount");
            Plain("Inventory", "Id|Recorded|ItemId|LocationId|RatioId|CartonQuantity|ItemQuantity|ConditionTypeId|ConfigurationId");
            Plain("Strings", "StringName");
            Plain("Strings_Values", "StringId|StringName|CultureId|StringValue");
            Plain("Reports_Parameters", "ReportTypeId|Name|DataType");
            foreach (var report in ReportTypes.Select(t => t.Split('|')))
            {
                int id = Add("ReportTypeEntity", "Name", report[0], "Description", report[1], "Command", report[2], "ReportDir", "Obtavo.Windows." + report[3],
                    "SchemaPath", report[4] + ".xsd", "DataSetTableIndex", report[5], "PrinterCopyTableIndex", 0);
                foreach (var parameter in report[6].Split(',').Select(p => p.Split(' ')))
                    Db.Store.Tables["Reports_Parameters"].Rows.Add(id, parameter[0], parameter[1]);
            }
            foreach (var range in DateRanges.Select(t => t.Split('|')))
                Add("DateRangeEntity", "Name", range[1], "Description", range[1], "Sequence", int.Parse(range[0]), "Scope", int.Parse(range[2]), "Range", int.Parse(range[3]));
            Plain("Users_Layout", "UserId|controlLayoutLName|Layout",
                "|GeneralModulesTree|" + Tree("ModuleEntity", "Modules"), "|CategoriesTree|" + Tree("CategoryEntity", "Categories"), "|TreeViewLocations|" + Tree("LocationEntity", "Locations"));
        }
    }
}
