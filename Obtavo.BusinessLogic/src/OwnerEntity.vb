' Represents an owner record that loads its related data lazily from stored procedures and writes
' changes back through the entity base-class hooks. Most collection properties follow one pattern:
' look up a named collection, and only when it is empty run a procedure through Database, wrap the
' dataset in a typed collection and store it with SetCollection. A few, namely Ratios,
' Configurations and Locations, query on every call instead. Single related objects such as the
' identities, contacts, default currency and generic price lists are cached in private fields,
' rebuilt from ids kept in the property values. InitializeEntityInternal resets these caches.
' PreUpdateInternal saves the real identity, and the default one when it is distinct, while
' PostUpdateInternal and FillLockListforUpdateInternal work over the same eight collection names.
Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' Implements IActor through RealIdentity, DefaultIdentity and LoadActor, so code written against
''' actors can read this owner's identities or load an owner by id without knowing the concrete
''' type.
''' </summary>
Public Class OwnerEntity
    Inherits GenericManagedEntity
    Implements IActor

#Region "Fields"
    Private _Name As String
    Private _Manager As ManagerEntity
    Private _UnderwentPost As Boolean
    ''' <summary>
    ''' _OwnerContact and _ManagerContact hold the contact built on first access to OwnerContact or
    ''' ManagerContact; while either is set, its getter returns that instance without reading the
    ''' stored id again.
    ''' </summary>
    Private _OwnerContact As ContactEntity
    Private _ManagerContact As ContactEntity
    ''' <summary>
    ''' The Anonymous Contact can be called several different ways from different screens.  It is 
    ''' confusing to have different screens show different values for this contact, so they are all
    ''' made to match by providing these constant values.
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ANONYMOUS_TEXT_Name As String = "Anonymous Contact"
    ''' <summary>
    ''' Filler for every anonymous text field other than the name and description, so the anonymous
    ''' contact shows the same value in each of them wherever it is displayed.
    ''' </summary>
    Protected Const ANONYMOUS_TEXT_Na As String = "n/a"
    ''' <summary>
    ''' Reset to 0 whenever the entity is reinitialized.
    ''' </summary>
    Private _CurrentIdentityIndex As Integer
    ''' <summary>
    ''' Owner Real Identity
    ''' </summary>
    ''' <remarks></remarks>
    Private _RealIdentity As IdentityEntity
    ''' <summary>
    ''' Owner default Identity
    ''' </summary>
    ''' <remarks></remarks>
    Private _DefaultIdentity As IdentityEntity
    ''' <summary>
    ''' _RealMailingAddress, _RealContactPhone and _RealContactFax cache values read through
    ''' RealIdentity; Nothing means not yet read, so a phone or fax that really is Nothing is looked
    ''' up again on each call.
    ''' </summary>
    Private _RealMailingAddress As AddressEntity
    Private _RealContactPhone As String
    Private _RealContactFax As String
#End Region

#Region "Constants"

    ''' <summary>
    ''' Keys under which scalar values are kept in the entity's property values through
    ''' GetPropertyValue and SetPropertyValue; the keys ending in Id hold the ids from which related
    ''' entities are rebuilt on demand.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_ContactEmail As String = "ContactEmail"
    Protected Friend Const PROPERTIES_ENTITY_Profession As String = "Profession"
    Protected Friend Const PROPERTIES_ENTITY_Department As String = "Department"
    Protected Friend Const PROPERTIES_ENTITY_Office As String = "Office"
    Protected Friend Const PROPERTIES_ENTITY_WebPage As String = "WebPage"
    Protected Friend Const PROPERTIES_ENTITY_ManagerName As String = "ManagerName"
    Protected Friend Const PROPERTIES_ENTITY_AssistantName As String = "AssistantName"
    Protected Friend Const PROPERTIES_ENTITY_BirthDay As String = "Birthday"
    Protected Friend Const PROPERTIES_ENTITY_Title As String = "Title"
    Protected Friend Const PROPERTIES_ENTITY_ContactName As String = "ContactName"
    Protected Friend Const PROPERTIES_ENTITY_DefaultPackageTypeId As String = "DefaultPackageTypeId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultLengthUnitId As String = "DefaultLengthUnitId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultWeightUnitId As String = "DefaultWeightUnitId"
    Protected Friend Const PROPERTIES_ENTITY_OwnerContactId As String = "OwnerContactId"
    Protected Friend Const PROPERTIES_ENTITY_ManagerContactId As String = "ManagerContactId"
    Protected Friend Const PROPERTIES_ENTITY_AnonymousContactId As String = "AnonymousContactId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultIdentityId As String = "DefaultIdentityId"
    Protected Friend Const PROPERTIES_ENTITY_RealIdentityId As String = "RealIdentityId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultCurrencyId As String = "DefaultCurrencyId"
    Protected Friend Const PROPERTIES_ENTITY_EmptyPropertySetId As String = "EmptyPropertySetId"

    ''' <summary>
    ''' Names handed to GetCollectionName, GetCollection, UpdateCollection and ClearCollection; each
    ''' cached collection property stores its result under one of these, so clearing a name makes
    ''' the next access run its query again.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_WorkOrders As String = "OwnerEntity.WorkOrders"
    Protected Friend Const PROPERTIES_COLLECTION_TransferOrders As String = "OwnerEntity.TransferOrders"
    Protected Friend Const PROPERTIES_COLLECTION_RepackageOrders As String = "OwnerEntity.RepackageOrders"
    Protected Friend Const PROPERTIES_COLLECTION_ActiveInventory As String = "OwnerEntity.ActiveInventory"
    Protected Friend Const PROPERTIES_COLLECTION_Warehouses As String = "OwnerEntity.Warehouses"
    Protected Friend Const PROPERTIES_COLLECTION_Counters As String = "OwnerEntity.Counters"
    Protected Friend Const PROPERTIES_COLLECTION_ItemCategories As String = "OwnerEntity.ItemCategories"
    Protected Friend Const PROPERTIES_COLLECTION_AllCateoriesForPreLoad As String = "OwnerEntity.AllCateoriesForPreLoad"
    Protected Friend Const PROPERTIES_COLLECTION_ContactCategories As String = "OwnerEntity.ContactCategories"
    Protected Friend Const PROPERTIES_COLLECTION_Items As String = "OwnerEntity.Items"
    Protected Friend Const PROPERTIES_COLLECTION_Contacts As String = "OwnerEntity.Contacts"
    Protected Friend Const PROPERTIES_COLLECTION_PriceLists As String = "OwnerEntity.PriceLists"
    Protected Friend Const PROPERTIES_COLLECTION_CarriersContacts As String = "OwnerEntity.CarriersContacts"
    Protected Friend Const PROPERTIES_COLLECTION_Carriers As String = "OwnerEntity.Carriers"
    Protected Friend Const PROPERTIES_COLLECTION_CustomBrokersContacts As String = "OwnerEntity.CustomBrokersContacts"
    Protected Friend Const PROPERTIES_COLLECTION_CustomBrokers As String = "OwnerEntity.CustomBrokers"
    Protected Friend Const PROPERTIES_COLLECTION_UnPostedRepackageOrders As String = "OwnerEntity.UnPostedRepackageOrders"
    Protected Friend Const PROPERTIES_COLLECTION_PostedRepackageOrders As String = "OwnerEntity.PostedRepackageOrders"
    Protected Friend Const PROPERTIES_COLLECTION_UnPostedTransferOrders As String = "OwnerEntity.UnPostedTransferOrders"
    Protected Friend Const PROPERTIES_COLLECTION_PostedTransferOrders As String = "OwnerEntity.PostedTransferOrders"
    Protected Friend Const PROPERTIES_COLLECTION_UnPostedWorkOrders As String = "OwnerEntity.UnPostedWorkOrders"
    Protected Friend Const PROPERTIES_COLLECTION_UnPostedWorkOrdersIn As String = "OwnerEntity.UnPostedWorkOrdersIn"
    Protected Friend Const PROPERTIES_COLLECTION_UnPostedWorkOrdersOut As String = "OwnerEntity.UnPostedWorkOrdersOut"
    Protected Friend Const PROPERTIES_COLLECTION_PostedWorkOrders As String = "OwnerEntity.PostedWorkOrders"
    Protected Friend Const PROPERTIES_COLLECTION_PostedWorkOrdersIn As String = "OwnerEntity.PostedWorkOrdersIn"
    Protected Friend Const PROPERTIES_COLLECTION_PostedWorkOrdersOut As String = "OwnerEntity.PostedWorkOrdersOut"
    Protected Friend Const PROPERTIES_COLLECTION_PostedEntries As String = "OwnerEntity.PostedEntries"
    Protected Friend Const PROPERTIES_COLLECTION_Identities As String = "OwnerEntity.Identities"
    Protected Friend Const PROPERTIES_COLLECTION_PriceListCategories As String = "OwnerEntity.PriceListCategories"
    Protected Friend Const PROPERTIES_COLLECTION_ItemsDescriptions As String = "OwnerEntity.ItemsDescriptions"
    Protected Friend Const PROPERTIES_COLLECTION_AllProperties As String = "OwnerEntity.AllProperties"
    Protected Friend Const PROPERTIES_COLLECTION_DefaultProperties As String = "OwnerEntity.DefaultProperties"
    Protected Friend Const PROPERTIES_COLLECTION_Manufacturers As String = "OwnerEntity.Manufacturers"
    Protected Friend Const PROPERTIES_COLLECTION_GetAllLocations As String = "OwnerEntity.GetAllLocations"

    Protected Friend Const PROPERTIES_Categories As String = "Categories"
    Protected Friend Const PROPERTIES_ContactCategories As String = "ContactCategories"

    Public Const PROPERTIES_UnassignedContactsRelationTypeId As Integer = 49

#End Region

#Region "Properties"


#Region "Collection Properties"

    ''' <summary>
    ''' Runs stp_Owner_GetProperties with only OwnerId, while DefaultProperties runs the same
    ''' procedure with OnlyDefaultProperties added; the two results are cached under separate names
    ''' and cleared separately on reinitialization.
    ''' </summary>
    Public ReadOnly Property AllProperties() As PropertyEntityCollection
        Get
            Dim CollectionName As String
            Dim coll As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String

            ' GetCollectionName turns the constant into the key used for this owner, and the query
            ' below runs only when GetCollection finds nothing under that key.
            CollectionName = GetCollectionName(PROPERTIES_COLLECTION_AllProperties)
            coll = GetCollection(CollectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Owner_GetProperties")
                db.AddParameter("OwnerId", Id)
                ds = db.ExecuteDataSet
                ' RetrieveGroupGuids(0) reads the group ids from the command just executed; most
                ' collections in this class receive them as their last constructor argument.
                ids = db.RetrieveGroupGuids(0)
                ' No set procedure or command name is given, so this collection is not one of
                ' those saved by PostUpdateInternal.
                coll = New PropertyEntityCollection(Me, ds, Nothing, Nothing, "EntityId", "AddIds", _
                            "DeleteIds", ids)
                SetCollection(CollectionName, coll)
            End If

            Return CType(coll, PropertyEntityCollection)
        End Get
    End Property

    Public ReadOnly Property DefaultProperties() As PropertyEntityCollection
        Get
            Dim CollectionName As String
            Dim coll As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String

            CollectionName = GetCollectionName(PROPERTIES_COLLECTION_DefaultProperties)
            coll = GetCollection(CollectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Owner_GetProperties")
                db.AddParameter("OwnerId", Id)
                ' This flag is the only difference from the AllProperties query.
                db.AddParameter("OnlyDefaultProperties", True)
                ds = db.ExecuteDataSet
                ids = db.RetrieveGroupGuids(0)
                coll = New PropertyEntityCollection(Me, ds, Nothing, Nothing, "EntityId", _
                    "AddIds", "DeleteIds", ids)
                SetCollection(CollectionName, coll)
            End If
            Return CType(coll, PropertyEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Delegates to GetInventoryItems with InventoryBalance.Balanced and caches that one result;
    ''' other balances are reachable only by calling GetInventoryItems directly, and those results
    ''' are not cached.
    ''' </summary>
    Public ReadOnly Property ActiveInventory() As ItemEntityCollection
        Get
            Dim collectionName As String
            Dim coll As GenericEntityCollection

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_ActiveInventory)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                coll = GetInventoryItems(InventoryBalance.Balanced)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, ItemEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Passes stp_WarehouseManagers_SetWarehouses together with the EntityId, AddIds and DeleteIds
    ''' names; Warehouses is one of the collections PostUpdateInternal passes to UpdateCollection
    ''' and FillLockListforUpdateInternal locks.
    ''' </summary>
    Public ReadOnly Property Warehouses() As WarehouseEntityCollection
        Get
            Dim collectionName As String
            Dim coll As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_Warehouses)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_WarehouseManagers_GetWarehouses")
                db.AddParameter("Id", Id)
                ' Executed with the ForPreLoad state, as are Manufacturers, ItemCategories and the
                ' work order queries, whereas AllProperties and ContactCategories use the plain
                ' ExecuteDataSet.
                ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
                ids = db.RetrieveGroupGuids(0)
                coll = New WarehouseEntityCollection(Me, ds, Nothing, "stp_WarehouseManagers_SetWarehouses", _
                            "EntityId", "AddIds", "DeleteIds", ids)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, WarehouseEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' The counters come from CounterEntity.GetCounters at owner scope rather than from a query in
    ''' this class; the result is cached like the others and cleared on reinitialization.
    ''' </summary>
    Public ReadOnly Property Counters() As CounterEntityCollection
        Get
            Dim collectionName As String
            Dim coll As GenericEntityCollection

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_Counters)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                coll = CounterEntity.GetCounters(ModuleEntity.ModuleScope.OwnerScope, Me)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, CounterEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Levels 0 with SupportedEntityTypeId ItemEntity; ContactCategories runs the same procedure
    ''' with ContactEntity and PriceListCategories with PriceListEntity. This collection carries
    ''' stp_Categories_SetCategories and is among those updated and locked on save.
    ''' </summary>
    Public ReadOnly Property ItemCategories() As CategoryEntityCollection
        Get
            Dim collectionName As String
            Dim coll As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String
            collectionName = GetCollectionName(PROPERTIES_COLLECTION_ItemCategories)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Owners_GetCategories")
                db.AddParameter("OwnerId", Id)
                db.AddParameter("Levels", 0)
                db.AddParameter("SupportedEntityTypeId", GenericDBManager.EntityType.ItemEntity)
                ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
                ids = db.RetrieveGroupGuids(0)

                coll = New CategoryEntityCollection(Me, ds, Nothing, Me, "stp_Categories_SetCategories", _
                    "EntityId", "AddIds", "DeleteIds", ids)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, CategoryEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Runs stp_Categories_GetCategories with Levels set to Nothing and no entity type filter, and
    ''' builds the collection without a set procedure or id column names; it is not among the
    ''' collections PostUpdateInternal updates. ClearItemsCategories and ClearContactsCategories
    ''' both drop it.
    ''' </summary>
    Public ReadOnly Property AllCategoriesForPreLoad() As CategoryEntityCollection
        Get
            Dim coll As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim collectionName As String
            Dim ids As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_AllCateoriesForPreLoad)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Categories_GetCategories")
                db.AddParameter("OwnerId", Id)
                db.AddParameter("Levels", Nothing)
                ds = db.ExecuteDataSet
                ids = db.RetrieveGroupGuids(0)
                coll = New CategoryEntityCollection(Me, ds, Nothing, Me, Nothing, _
                             Nothing, Nothing, _
                             Nothing, ids)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, CategoryEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Same procedure and set command as ItemCategories, but filtered to ContactEntity and run
    ''' without the ForPreLoad state; it is also updated and locked on save.
    ''' </summary>
    Public ReadOnly Property ContactCategories() As CategoryEntityCollection
        Get
            Dim coll As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim collectionName As String
            Dim ids As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_ContactCategories)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Owners_GetCategories")
                db.AddParameter("OwnerId", Id)
                db.AddParameter("Levels", 0)
                db.AddParameter("SupportedEntityTypeId", GenericDBManager.EntityType.ContactEntity)
                ds = db.ExecuteDataSet
                ids = db.RetrieveGroupGuids(0)
                coll = New CategoryEntityCollection(Me, ds, Nothing, Me, "stp_Categories_SetCategories", _
                            "EntityId", "AddIds", "DeleteIds", ids)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, CategoryEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' With no category, name or UPC, SearchItems applies only the OwnerId filter, so this caches
    ''' the owner's unfiltered item search; clearing the Items name forces a fresh search.
    ''' </summary>
    Public ReadOnly Property Items() As ItemEntityCollection
        Get
            Dim coll As GenericEntityCollection
            Dim collectionName As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_Items)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                coll = SearchItems(Nothing, Nothing, Nothing)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, ItemEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Same approach as Items, using SearchContacts with neither a category nor a name.
    ''' ClearAllContacts drops this cache.
    ''' </summary>
    Public ReadOnly Property Contacts() As ContactEntityCollection
        Get
            Dim coll As GenericEntityCollection
            Dim collectionName As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_Contacts)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                coll = SearchContacts(Nothing, Nothing)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, ContactEntityCollection)
        End Get
    End Property

    Public ReadOnly Property PriceLists() As PriceListEntityCollection
        Get
            Dim coll As GenericEntityCollection
            Dim collectionName As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_PriceLists)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                ' The cast makes the call bind to the private SearchPriceLists(CategoryEntity,
                ' Integer) overload; the -1 reaches the procedure as Levels only if Basic.IsEmpty
                ' does not treat it as empty.
                coll = SearchPriceLists(CType(Nothing, CategoryEntity), -1)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, PriceListEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' First looks in Properties for a category whose SystemCategoryTypeId is Carriers. When one
    ''' exists, the first match is used, its contacts and categories are cleared and its Contacts
    ''' returned, with nothing cached here. Only when no such category exists is
    ''' stp_Categories_GetContacts queried, with the result cached under the Carriers name that
    ''' ClearContacts clears.
    ''' </summary>
    Public ReadOnly Property CarriersContacts() As ContactEntityCollection
        Get
            Dim Carriers As CategoryEntity
            ' The filtered category collection is built on every call, before any cached contact
            ' list is consulted.
            Dim filter As New FilterCondition("SystemCategoryTypeId", FilterCondition.EqualityCondition.Equal, CategoryEntity.BuiltinCategorySubType.Carriers)
            Dim coll As New CategoryEntityCollection(Me, Properties, filter, Me, Nothing, Nothing, Nothing, Nothing, Nothing)


            '' If there is more than one, then something is wrong
            If coll.Count > 0 Then
                Carriers = coll(0)
                Carriers.ClearContactsAndCategories()
                Return Carriers.Contacts
            End If

            Dim CollectionName As String
            Dim contactColl As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet

            CollectionName = GetCollectionName(PROPERTIES_COLLECTION_Carriers)
            contactColl = GetCollection(CollectionName)
            If Basic.IsEmpty(contactColl) Then
                db = Database
                db.CreateCommand("stp_Categories_GetContacts")
                db.AddParameter("OwnerId", Id)
                db.AddParameter("SystemCategoryTypeId", CategoryEntity.BuiltinCategorySubType.Carriers)
                ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
                contactColl = New ContactEntityCollection(Me, ds, Nothing, Me, Nothing, Nothing, Nothing, Nothing, CStr(Id))
                ' Save Carrier Contacts for this category
                SetCollection(CollectionName, contactColl)
            End If

            Return CType(contactColl, ContactEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Mirrors CarriersContacts with the CustomBrokers subtype and the CustomBrokers collection
    ''' name; ClearContacts clears both contact caches at once.
    ''' </summary>
    Public ReadOnly Property CustomBrokersContacts() As ContactEntityCollection
        Get
            Dim CustomBrokers As CategoryEntity
            Dim filter As New FilterCondition("SystemCategoryTypeId", FilterCondition.EqualityCondition.Equal, CategoryEntity.BuiltinCategorySubType.CustomBrokers)
            Dim coll As New CategoryEntityCollection(Me, Properties, filter, Me, Nothing, Nothing, Nothing, Nothing, Nothing)

            '' If there is more than one, then something is wrong
            If coll.Count > 0 Then
                CustomBrokers = coll(0)
                CustomBrokers.ClearContactsAndCategories()
                Return CustomBrokers.Contacts
            End If

            Dim CollectionName As String
            Dim contactColl As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet

            CollectionName = GetCollectionName(PROPERTIES_COLLECTION_CustomBrokers)
            contactColl = GetCollection(CollectionName)
            If Basic.IsEmpty(contactColl) Then
                db = Database
                db.CreateCommand("stp_Categories_GetContacts")
                db.AddParameter("OwnerId", Id)
                db.AddParameter("SystemCategoryTypeId", CategoryEntity.BuiltinCategorySubType.CustomBrokers)
                ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
                contactColl = New ContactEntityCollection(Me, ds, Nothing, Me, Nothing, Nothing, Nothing, Nothing, CStr(Id))
                ' Save Custom Broker Contacts for this category
                SetCollection(CollectionName, contactColl)
            End If
            Return CType(contactColl, ContactEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' The enum value is converted to its numeric text and passed as a one-element list to
    ''' GetUnpostedOrders. Posted and unposted lists of the same type are cached and cleared
    ''' separately.
    ''' </summary>
    Public ReadOnly Property UnPostedRepackageOrders() As WorkOrderEntityCollection
        Get
            Dim collectionName As String
            Dim WorkOrders As GenericEntityCollection
            Dim WorkOrderTypeId As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_UnPostedRepackageOrders)
            WorkOrders = GetCollection(collectionName)
            If Basic.IsEmpty(WorkOrders) Then
                WorkOrderTypeId = CType(WorkOrderType.OrderType.RPKG, String)
                WorkOrders = GetUnpostedOrders(WorkOrderTypeId)
                SetCollection(collectionName, WorkOrders)
            End If

            Return CType(WorkOrders, WorkOrderEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Same as UnPostedRepackageOrders, but through GetPostedOrders. Unlike the posted transfer and
    ''' posted work order lists, this posted list is among the collections PostUpdateInternal
    ''' updates.
    ''' </summary>
    Public ReadOnly Property PostedRepackageOrders() As WorkOrderEntityCollection
        Get
            Dim collectionName As String
            Dim WorkOrders As GenericEntityCollection
            Dim WorkOrderTypeId As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_PostedRepackageOrders)
            WorkOrders = GetCollection(collectionName)
            If Basic.IsEmpty(WorkOrders) Then
                WorkOrderTypeId = CType(WorkOrderType.OrderType.RPKG, String)
                WorkOrders = GetPostedOrders(WorkOrderTypeId)
                SetCollection(collectionName, WorkOrders)
            End If

            Return CType(WorkOrders, WorkOrderEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Transfer orders use the TOR type id alone; this unposted list is saved and locked on update.
    ''' </summary>
    Public ReadOnly Property UnPostedTransferOrders() As WorkOrderEntityCollection
        Get
            Dim collectionName As String
            Dim WorkOrders As GenericEntityCollection
            Dim WorkOrderTypeId As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_UnPostedTransferOrders)
            WorkOrders = GetCollection(collectionName)
            If Basic.IsEmpty(WorkOrders) Then
                WorkOrderTypeId = CType(WorkOrderType.OrderType.TOR, String)
                WorkOrders = GetUnpostedOrders(WorkOrderTypeId)
                SetCollection(collectionName, WorkOrders)
            End If

            Return CType(WorkOrders, WorkOrderEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Not updated or locked on save, unlike UnPostedTransferOrders.
    ''' </summary>
    Public ReadOnly Property PostedTransferOrders() As WorkOrderEntityCollection
        Get
            Dim collectionName As String
            Dim WorkOrders As GenericEntityCollection
            Dim WorkOrderTypeId As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_PostedTransferOrders)
            WorkOrders = GetCollection(collectionName)
            If Basic.IsEmpty(WorkOrders) Then
                WorkOrderTypeId = CType(WorkOrderType.OrderType.TOR, String)
                WorkOrders = GetPostedOrders(WorkOrderTypeId)
                SetCollection(collectionName, WorkOrders)
            End If

            Return CType(WorkOrders, WorkOrderEntityCollection)
        End Get
    End Property

    Public ReadOnly Property UnPostedWorkOrders() As WorkOrderEntityCollection
        Get
            Dim collectionName As String
            Dim WorkOrders As GenericEntityCollection
            Dim WorkOrderTypeId As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_UnPostedWorkOrders)
            WorkOrders = GetCollection(collectionName)
            If Basic.IsEmpty(WorkOrders) Then
                ' The numeric values of WOIn and WOOut are joined by a comma, so one procedure
                ' call returns work orders of both directions in a single collection.
                WorkOrderTypeId = String.Concat( _
                    CType(WorkOrderType.OrderType.WOIn, String), ",", _
                    CType(WorkOrderType.OrderType.WOOut, String))
                WorkOrders = GetUnpostedOrders(WorkOrderTypeId)
                SetCollection(collectionName, WorkOrders)
            End If

            Return CType(WorkOrders, WorkOrderEntityCollection)
        End Get
    End Property

    Public ReadOnly Property PostedWorkOrders() As WorkOrderEntityCollection
        Get
            Dim collectionName As String
            Dim WorkOrders As GenericEntityCollection
            Dim WorkOrderTypeId As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_PostedWorkOrders)
            WorkOrders = GetCollection(collectionName)
            If Basic.IsEmpty(WorkOrders) Then
                WorkOrderTypeId = String.Concat( _
                    CType(WorkOrderType.OrderType.WOIn, String), ",", _
                    CType(WorkOrderType.OrderType.WOOut, String))
                WorkOrders = GetPostedOrders(WorkOrderTypeId)
                SetCollection(collectionName, WorkOrders)
            End If

            Return CType(WorkOrders, WorkOrderEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Loads all posted entries of this owner with stp_Owners_GetAllPostedEntries and caches them;
    ''' the collection has no set procedure and is not saved with the owner.
    ''' </summary>
    Public ReadOnly Property PostedEntries() As WorkOrderEntryEntityCollection
        Get
            Dim entryColl As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim collectionName As String
            Dim ids As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_PostedEntries)
            entryColl = GetCollection(collectionName)
            If Basic.IsEmpty(entryColl) Then
                db = Database
                db.CreateCommand("stp_Owners_GetAllPostedEntries")
                db.AddParameter("Id", Id)
                ds = db.ExecuteDataSet()
                ids = db.RetrieveGroupGuids(0)
                entryColl = New WorkOrderEntryEntityCollection(Me, ds, Nothing, Me, Nothing, _
                 Nothing, Nothing, Nothing, ids)
                SetCollection(collectionName, entryColl)
            End If
            Return CType(entryColl, WorkOrderEntryEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Not cached: each access runs stp_MasterCartonRatio_LoadById with ExecuteState.Load and
    ''' returns a new collection, so a caller that reads it repeatedly should keep the result.
    ''' </summary>
    Public ReadOnly Property Ratios() As RatioEntityCollection
        Get
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String

            db = Database
            db.CreateCommand("stp_MasterCartonRatio_LoadById")
            db.AddParameter("OwnerId", Id)
            ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.Load)
            ids = db.RetrieveGroupGuids(0)
            Return New RatioEntityCollection(Me, ds, Nothing, Me, Nothing, Nothing, Nothing, _
                 Nothing, ids)
        End Get
    End Property

    ''' <summary>
    ''' Also uncached; each call runs stp_Configuration_LoadById and returns a newly built
    ''' collection.
    ''' </summary>
    Public ReadOnly Property Configurations() As ConfigurationEntityCollection
        Get
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String

            db = Database
            db.CreateCommand("stp_Configuration_LoadById")
            db.AddParameter("OwnerId", Id)
            ds = db.ExecuteDataSet()
            ids = db.RetrieveGroupGuids(0)

            Return New ConfigurationEntityCollection(Me, ds, Nothing, Nothing, Nothing, _
                Nothing, Nothing, ids)
        End Get
    End Property

    ''' <summary>
    ''' Uncached, with the owner Id passed as Id; GetAllLocations runs a different procedure, keyed
    ''' by OwnerId, and caches its result.
    ''' </summary>
    Public ReadOnly Property Locations() As LocationEntityCollection
        Get
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String

            db = Database
            db.CreateCommand("stp_Owners_GetLocations")
            db.AddParameter("Id", Id)
            ds = db.ExecuteDataSet()
            ids = db.RetrieveGroupGuids(0)
            Return New LocationEntityCollection(Me, ds, Nothing, Nothing, _
             Nothing, Nothing, Nothing, ids, Nothing)
        End Get
    End Property

    ''' <summary>
    ''' Cached through GetEntityCollection and SetEntityCollection keyed on this owner rather than
    ''' through GetCollection, and tested with Basic.IsNull instead of Basic.IsEmpty. The query uses
    ''' a new manager from GenericDBManager.CreateDBManager() instead of Database, and the
    ''' collection is built with Nothing as its parent.
    ''' </summary>
    Public ReadOnly Property ItemsDescriptions() As DescriptionEntityCollection
        Get
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim collectionName As String
            Dim ids As String
            Dim coll As GenericEntityCollection

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_ItemsDescriptions)
            coll = GetEntityCollection(collectionName, Me)
            If Basic.IsNull(coll) Then
                '' Load from DB
                db = GenericDBManager.CreateDBManager()
                db.CreateCommand("stp_Descriptions_LoadById")
                db.AddParameter("HolderId", Id)
                ds = db.ExecuteDataSet
                ids = db.RetrieveGroupGuids(0)
                coll = New DescriptionEntityCollection(Nothing, ds, Nothing, Nothing, Nothing, _
                        Nothing, Nothing, ids)
                SetEntityCollection(collectionName, coll, Me)
            End If

            Return CType(coll, DescriptionEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' The filters are optional: CatId is added only when it is greater than 0 and prsName only
    ''' when it is not empty, so SearchPriceLists(0, Nothing) sends just OwnerId. The result is not
    ''' cached, and the collection receives stp_Owners_SearchPriceLists as its command name.
    ''' </summary>
    Public Function SearchPriceLists(ByVal CatId As Integer, ByVal prsName As String) As PriceListEntityCollection
        Dim db As GenericDBManager
        Dim ds As CommonDataSet

        db = Database
        db.CreateCommand("stp_Owners_SearchPriceLists")
        db.AddParameter("OwnerId", Id)

        If CatId > 0 Then db.AddParameter("CatId", CatId)
        If Not Basic.IsEmpty(prsName) Then db.AddParameter("prsName", prsName)
        ds = db.ExecuteDataSet
        Dim ids As String
        ids = db.RetrieveGroupGuids(0)
        Return New PriceListEntityCollection(Me, ds, Nothing, Me, "stp_Owners_SearchPriceLists", Nothing, Nothing, Nothing, ids)
    End Function

    ''' <summary>
    ''' Cached after one ForPreLoad run of stp_Manufacturers_Load; unlike most collections here, it
    ''' is built with Nothing as its first argument.
    ''' </summary>
    Public ReadOnly Property Manufacturers() As ManufacturerEntityCollection
        Get
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String
            Dim collectionName As String
            Dim coll As GenericEntityCollection

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_Manufacturers)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Manufacturers_Load")
                db.AddParameter("OwnerId", Id)
                ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
                ids = db.RetrieveGroupGuids(0)
                coll = New ManufacturerEntityCollection(Nothing, ds, Nothing, Me, Nothing, _
                      Nothing, Nothing, Nothing, ids)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, ManufacturerEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Despite its name this is a cached property: it runs stp_Owners_GetAllLocations by OwnerId
    ''' once, whereas Locations runs stp_Owners_GetLocations on every call.
    ''' </summary>
    Public ReadOnly Property GetAllLocations() As LocationEntityCollection
        Get
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim ids As String
            Dim collectionName As String
            Dim coll As GenericEntityCollection

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_GetAllLocations)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Owners_GetAllLocations")
                db.AddParameter("OwnerId", Id)
                ds = db.ExecuteDataSet()
                ids = db.RetrieveGroupGuids(0)
                coll = New LocationEntityCollection(Nothing, ds, Nothing, Nothing, _
                      Nothing, Nothing, Nothing, ids)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, LocationEntityCollection)
        End Get
    End Property

#End Region

#Region "Property Entity ContactEmail"

    ''' <summary>
    ''' These text properties read their value through Basic.AsString and write it back unchanged;
    ''' OwnerContact copies them into a new owner contact.
    ''' </summary>
    Public Property ContactEmail() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_ContactEmail))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ContactEmail, Value)
        End Set
    End Property

#End Region

#Region "Property Enitity Profession"

    Public Property Profession() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_Profession))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Profession, Value)
        End Set
    End Property

#End Region

#Region "Property Entity Department"

    Public Property Department() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_Department))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Department, Value)
        End Set
    End Property

#End Region

#Region "PropertiesEntity Office"

    Public Property Office() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_Office))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Office, Value)
        End Set
    End Property

#End Region

#Region "PropertiesEntity WebPage"

    Public Property WebPage() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_WebPage))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_WebPage, Value)
        End Set
    End Property

#End Region

#Region "PropertiesEntity ManagerName"

    Public Property ManagerName() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_ManagerName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ManagerName, Value)
        End Set
    End Property

#End Region

#Region "PropertiesEntity AssistantName"

    Public Property AssistantName() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_AssistantName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_AssistantName, Value)
        End Set
    End Property

#End Region

#Region "PropertiesEntity Birthday"

    ''' <summary>
    ''' Stored as a date: the setter converts the text with Basic.AsDate, and the getter formats the
    ''' stored date again with CStr, which follows the current culture, so the text read back may
    ''' differ in form from the text that was set.
    ''' </summary>
    Public Property Birthday() As String
        Get
            Return CStr(Basic.AsDate(GetPropertyValue(PROPERTIES_ENTITY_BirthDay)))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_BirthDay, Basic.AsDate(Value))
        End Set
    End Property

#End Region

#Region "Property Entity Title"

    Public Property Title() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_Title))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Title, Value)
        End Set
    End Property

#End Region

#Region "Property Entity ContactName"

    Public Property ContactName() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_ContactName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ContactName, Value)
        End Set
    End Property

#End Region

#Region "Property Entity Name"

    ''' <summary>
    ''' The setter writes the base name first, so when RealIdentity has to create a new identity it
    ''' already takes the new name; the real identity is then renamed to match in either case.
    ''' </summary>
    Public Overrides Property Name() As String
        Get
            Return MyBase.Name
        End Get
        Set(ByVal Value As String)
            MyBase.Name = Value
            '' Update also the Real Identity name.  Both names has to be the same.
            RealIdentity.Name = Name
        End Set
    End Property

#End Region

#Region "Property Entity OwnerContact"

    ''' <summary>
    ''' The contact is loaded by the stored OwnerContactId, or 0 when none is stored. When that
    ''' yields a new contact, it is filled from this owner's identities and text properties so it
    ''' mirrors the owner. The instance is kept in _OwnerContact, so later changes to the owner's
    ''' fields are not copied again until the cache is cleared.
    ''' </summary>
    Public Property OwnerContact() As ContactEntity
        Get
            Dim coll As ContactEntity
            Dim idOwnerContact As Integer

            coll = _OwnerContact
            If coll Is Nothing Then
                idOwnerContact = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_OwnerContactId), 0)
                coll = New ContactEntity(idOwnerContact, Me)
                ' Existing contacts are returned as loaded; only a new one gets the owner's
                ' values.
                If coll.IsNew Then
                    coll.RealIdentity = RealIdentity
                    coll.DefaultIdentity = DefaultIdentity
                    coll.Name = Name
                    coll.AssistantName = AssistantName
                    coll.Department = Department
                    coll.ManagerName = ManagerName
                    coll.Profession = Profession
                    coll.Title = Title
                    coll.WebPage = WebPage
                    coll.Office = Office
                    coll.ContactEmail = ContactEmail
                End If
                _OwnerContact = coll
            End If
            Return coll
        End Get
        Set(ByVal Value As ContactEntity)
            ' Only the id is stored: ExtractIdForProperty turns the contact into the value kept
            ' under OwnerContactId.
            Dim id As Object

            id = ExtractIdForProperty(Value)
            SetPropertyValue(PROPERTIES_ENTITY_OwnerContactId, id)
        End Set
    End Property

#End Region

#Region "Property Entity ManagerContact"

    ''' <summary>
    ''' Works like OwnerContact, but a new contact is filled from Manager, so Manager must be
    ''' available whenever the stored ManagerContactId yields a new contact.
    ''' </summary>
    Public Property ManagerContact() As ContactEntity
        Get
            Dim coll As ContactEntity
            Dim idManagerContact As Integer

            coll = _ManagerContact
            If coll Is Nothing Then
                idManagerContact = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ManagerContactId), 0)
                coll = New ContactEntity(idManagerContact, Me)
                If coll.IsNew Then
                    Dim mgr As ManagerEntity

                    mgr = Me.Manager

                    coll.RealIdentity = mgr.RealIdentity
                    coll.DefaultIdentity = mgr.DefaultIdentity
                    coll.Name = mgr.Name
                    coll.AssistantName = mgr.AssistantName
                    coll.Department = mgr.Department
                    coll.ManagerName = mgr.ManagerName
                    coll.Profession = mgr.Profession
                    coll.Title = mgr.Title
                    coll.WebPage = mgr.WebPage
                    coll.Office = mgr.Office
                    coll.ContactEmail = mgr.ContactEmail
                End If
                _ManagerContact = coll
            End If

            Return coll
        End Get
        Set(ByVal Value As ContactEntity)
            Dim id As Object

            id = ExtractIdForProperty(Value)
            SetPropertyValue(PROPERTIES_ENTITY_ManagerContactId, id)
        End Set
    End Property

#End Region

#Region "Property Entity AnonymousContact"

    Private _AnonymousContact As ContactEntity
    ''' <summary>
    ''' A new anonymous contact gets one IdentityEntity that serves as both its real and its default
    ''' identity, and one AddressEntity that serves as its mailing, billing and shipping address, so
    ''' a change to any of those addresses shows in all three.
    ''' </summary>
    Public Property AnonymousContact() As ContactEntity
        Get
            Dim coll As ContactEntity
            Dim idAnonymousContact As Integer

            coll = _AnonymousContact
            If coll Is Nothing Then
                idAnonymousContact = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_AnonymousContactId), 0)
                coll = New ContactEntity(idAnonymousContact, Me)
                If coll.IsNew Then
                    Dim id As IdentityEntity
                    Dim ma As AddressEntity

                    ' All Identities
                    id = New IdentityEntity
                    ' Mailing Address
                    ma = New AddressEntity
                    id.Name = ANONYMOUS_TEXT_Name
                    id.Description = ANONYMOUS_TEXT_Name

                    id.MailingAddress = ma
                    id.BillingAddress = ma
                    id.ShippingAddress = ma

                    ' Every address text is set to ANONYMOUS_TEXT_Na except the address name,
                    ' which is the fixed word Address.
                    id.MailingAddress.Address = ANONYMOUS_TEXT_Na
                    id.MailingAddress.City = ANONYMOUS_TEXT_Na
                    id.MailingAddress.ZipCode = ANONYMOUS_TEXT_Na
                    id.MailingAddress.FaxNumber = ANONYMOUS_TEXT_Na
                    id.MailingAddress.PhoneNumber = ANONYMOUS_TEXT_Na
                    id.MailingAddress.MobileNumber = ANONYMOUS_TEXT_Na
                    id.MailingAddress.Name = "Address"
                    id.MailingAddress.Description = ANONYMOUS_TEXT_Na

                    coll.RealIdentity = id
                    coll.DefaultIdentity = id
                    coll.Name = ANONYMOUS_TEXT_Name
                    coll.Description = ANONYMOUS_TEXT_Name
                    coll.AssistantName = ANONYMOUS_TEXT_Na
                    coll.Department = ANONYMOUS_TEXT_Na
                    coll.ManagerName = ANONYMOUS_TEXT_Na
                    coll.Profession = ANONYMOUS_TEXT_Na
                    coll.Title = ANONYMOUS_TEXT_Na
                    coll.WebPage = ANONYMOUS_TEXT_Na
                    coll.Office = ANONYMOUS_TEXT_Na
                    coll.ContactName = ANONYMOUS_TEXT_Na
                    ' The owner's generic sell and buy price lists, when they exist, are added to
                    ' the contact and made its defaults; when a generic list is missing, the
                    ' contact simply gets no default of that kind.
                    Dim sell As PriceListEntity = GenericSellPriceList
                    Dim buy As PriceListEntity = GenericBuyPriceList
                    If Not Basic.IsEmpty(sell) Then
                        coll.PriceLists.Add(sell)
                        coll.DefaultSellPriceList = sell
                    End If
                    If Not Basic.IsEmpty(buy) Then
                        coll.PriceLists.Add(buy)
                        coll.DefaultBuyPriceList = buy
                    End If

                End If
                _AnonymousContact = coll
            End If
            Return coll
        End Get
        Set(ByVal Value As ContactEntity)
            Dim id As Object

            id = ExtractIdForProperty(Value)
            SetPropertyValue(PROPERTIES_ENTITY_AnonymousContactId, id)
        End Set
    End Property

#End Region

#Region "Property Entity DefaultPackageType"

    ''' <summary>
    ''' Sets the Default Package Type Focus Entity
    ''' </summary>
    ''' <remarks>
    ''' Gets or Sets the Default Package Type Focus Entity for this Owner
    ''' </remarks>
    Public Property DefaultPackageType() As PackageTypeEntity
        Get
            ' A new PackageTypeEntity is built on every read from the stored id, 0 when none is
            ' set, so two reads return two separate instances. The setter reads Value.Id, so Value
            ' must not be Nothing.
            Return New PackageTypeEntity(Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultPackageTypeId), 0), Me)
        End Get
        Set(ByVal Value As PackageTypeEntity)
            SetPropertyValue(PROPERTIES_ENTITY_DefaultPackageTypeId, Value.Id)
        End Set
    End Property

#End Region

#Region "Property Entity DefaultLengthUnit"

    ''' <summary>
    ''' Sets the Default Length Unit Focus Entity
    ''' </summary>
    ''' <remarks>
    ''' Gets or Sets the Default Length Unit Focus Entity for this Owner
    ''' </remarks>
    Public Property DefaultLengthUnit() As LengthUnitEntity
        Get
            ' Same rules as DefaultPackageType: a fresh entity on each read, and a setter that
            ' needs a non-Nothing value.
            Return New LengthUnitEntity(Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultLengthUnitId), 0), Me)
        End Get
        Set(ByVal Value As LengthUnitEntity)
            SetPropertyValue(PROPERTIES_ENTITY_DefaultLengthUnitId, Value.Id)
        End Set
    End Property

#End Region

#Region "Property Entity DefaultWeightUnit"

    ''' <summary>
    ''' Sets the Default Weight Unit Focus Entity
    ''' </summary>
    ''' <remarks>
    ''' Gets or Sets the Default Weight Unit Focus Entity for this Owner
    ''' </remarks>
    Public Property DefaultWeightUnit() As WeightUnitEntity
        Get
            ' As with the other default units, reading builds a fresh entity each time from
            ' DefaultWeightUnitId.
            Return New WeightUnitEntity(Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultWeightUnitId), 0), Me)
        End Get
        Set(ByVal Value As WeightUnitEntity)
            SetPropertyValue(PROPERTIES_ENTITY_DefaultWeightUnitId, Value.Id)
        End Set
    End Property

#End Region

    Private _Address As String

    ''' <summary>
    ''' Gets Owner Address
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property Address() As String
        Get
            ' Read through from the real identity's mailing address on every call; the private
            ' field only holds the last value read, and the same holds for City, ZipCode and
            ' Phone.
            _Address = RealIdentity.MailingAddress.Address
            Return Basic.AsString(_Address)
        End Get
    End Property

    Private _City As String

    ''' <summary>
    ''' Gets Owner City
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property City() As String
        Get
            _City = RealIdentity.MailingAddress.City
            Return Basic.AsString(_City)
        End Get
    End Property

    Private _CountryDescription As String

    ''' <summary>
    ''' Gets Owner Country Description
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property CountryDescription() As String
        Get
            ' This dereferences Country, so the mailing address must have a Country object or the
            ' call fails.
            _CountryDescription = RealIdentity.MailingAddress.Country.Description
            Return Basic.AsString(_CountryDescription)
        End Get
    End Property

    Private _ZipCode As String

    ''' <summary>
    ''' Gets Owner ZipCode
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property ZipCode() As String
        Get
            _ZipCode = RealIdentity.MailingAddress.ZipCode
            Return Basic.AsString(_ZipCode)
        End Get
    End Property

    Private _Phone As String

    ''' <summary>
    ''' Gets Owner Phone
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property Phone() As String
        Get
            _Phone = RealIdentity.MailingAddress.PhoneNumber
            Return Basic.AsString(_Phone)
        End Get
    End Property

    Private _RegionDescription As String

    ''' <summary>
    ''' Gets Owner Region Description
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property Region() As String
        Get
            ' Unlike the other address properties, the region description is cached in
            ' _RegionDescription. When the mailing address has no Region, the cache stays Nothing,
            ' so the check is repeated on the next call and Basic.AsString turns the Nothing into
            ' the returned value.
            Dim _RegionDesc As String = _RegionDescription
            If Basic.IsNull(_RegionDesc) Then
                If Not Basic.IsNull(RealMailingAddress.Region) Then _RegionDesc = RealMailingAddress.Region.Description
                _RegionDescription = _RegionDesc
            End If
            Return Basic.AsString(_RegionDesc)
        End Get
    End Property

    Private _DefaultCurrency As CurrencyEntity

    ''' <summary>
    ''' Gets or Sets Default Currency
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property DefaultCurrency() As CurrencyEntity
        Get
            ' Built once from DefaultCurrencyId, with 0 when no id is stored, then kept until the
            ' setter, ClearDefaultCurrency or reinitialization replaces it.
            If Basic.IsEmpty(_DefaultCurrency) Then
                Dim CurrencyEntity As CurrencyEntity
                Dim idCurrency As Integer

                idCurrency = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultCurrencyId), 0)
                CurrencyEntity = New CurrencyEntity(idCurrency)
                _DefaultCurrency = CurrencyEntity
            End If
            Return _DefaultCurrency
        End Get

        Set(ByVal Value As CurrencyEntity)
            ' The cache takes the passed value itself, so the getter returns this same instance.
            ' An empty value stores Nothing as the id, and a read after the cache is cleared then
            ' rebuilds from whatever id Basic.AsInteger yields, 0 by default.
            _DefaultCurrency = Value
            '' Default Property Set is not allowed, instead set it to 0.
            If Basic.IsEmpty(Value) Then
                SetPropertyValue(PROPERTIES_ENTITY_DefaultCurrencyId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_DefaultCurrencyId, Value.Id)
            End If
        End Set
    End Property

#Region "Collection Property Identity"

    ''' <summary>
    ''' Gets an IdentityEntityCollection of Identities for this Owner
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property Identities() As IdentityEntityCollection
        Get
            ' Cached; built with stp_WarehousManager_SetIdentities and the id column names, and
            ' among the collections updated and locked on save.
            Dim coll As GenericEntityCollection
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim collectionName As String
            Dim ids As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_Identities)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Owner_GetIdentities")
                db.AddParameter("Id", Id)
                ds = db.ExecuteDataSet()
                ids = db.RetrieveGroupGuids(0)
                coll = New IdentityEntityCollection(Me, ds, Nothing, Me, "stp_WarehousManager_SetIdentities", _
                     "EntityId", "AddIds", "DeleteIds", ids)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, IdentityEntityCollection)
        End Get
    End Property

#End Region

#Region "Property RealIdentity"

    ''' <summary>
    ''' Gets or Sets the Real Identity Name and Address
    ''' </summary>
    ''' <remarks>
    ''' When Obtained, if the Real Identity is nothing, creates a new Real Identity Entity and 
    ''' saves its id for the next time it is reloaded from the database
    ''' </remarks>
    Public Property RealIdentity() As IdentityEntity Implements IActor.RealIdentity
        Get
            ' Ensures the owner always ends up with a real identity. When no RealIdentityId is
            ' stored, a new IdentityEntity is created with this owner as parent and named after
            ' the owner, and its Id is written back at once, so later reads and saves use that
            ' identity instead of creating another.
            Dim RealIdentityEntity As IdentityEntity
            Dim realIdentityId As Integer

            RealIdentityEntity = _RealIdentity
            If Basic.IsEmpty(RealIdentityEntity) Then
                realIdentityId = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_RealIdentityId), 0)
                If realIdentityId = 0 Then
                    RealIdentityEntity = New IdentityEntity(Me) 'Owner is default parent entity
                    '' Make sure the newly created Real Identity has an id so it
                    '' is saved permanently upon owner updates.
                    realIdentityId = RealIdentityEntity.Id
                    RealIdentityEntity.Name = Name
                    SetPropertyValue(PROPERTIES_ENTITY_RealIdentityId, realIdentityId)
                Else
                    RealIdentityEntity = New IdentityEntity(realIdentityId, Me)
                End If
                _RealIdentity = RealIdentityEntity
            End If
            Return _RealIdentity
        End Get

        '' Set the passed value to the owner real identity property
        Set(ByVal Value As IdentityEntity)
            ' Nothing is rejected with ArgumentNullException; otherwise both the cache and the
            ' stored id take the new identity.
            Dim realIdentityId As Object

            '' Required 
            If Value Is Nothing Then
                Throw New ArgumentNullException
            End If
            realIdentityId = Value.Id
            _RealIdentity = Value
            SetPropertyValue(PROPERTIES_ENTITY_RealIdentityId, realIdentityId)
        End Set
    End Property

#End Region

#Region "Property DefaultIdentity"

    ''' <summary>
    ''' Represents an Identity Entity containing the name and address information
    ''' </summary>
    ''' <remarks>This is the default information offered to any other entities
    ''' associated with this owner</remarks>
    Public Property DefaultIdentity() As IdentityEntity Implements IActor.DefaultIdentity
        Get
            ' When no DefaultIdentityId is stored, the default becomes the very RealIdentity
            ' object and its id is stored, so both share one id and PreUpdateInternal and
            ' FillLockListforUpdateInternal treat them as one identity.
            Dim DefaultIdentityEntity As IdentityEntity
            Dim defaultIdentityId As Integer

            '' The real identity is generally the same as the default unless it has been 
            '' modified.  For now we start at the default identity
            DefaultIdentityEntity = _DefaultIdentity
            '' Is this the first time it is called? This will be the case when the owner 
            '' initially is created.

            If Basic.IsEmpty(DefaultIdentityEntity) Then
                '' Yes the first time.
                '' Based on identityId, either find or create and save a new 
                '' DefaultIdentityEntity 
                defaultIdentityId = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId), 0)
                If defaultIdentityId = 0 Then
                    '' Since this identity does not have a saved identity id
                    '' it means it got lost.  We go back to Real Identity 
                    '' which is always have an id as we save and reload it
                    DefaultIdentityEntity = RealIdentity
                    defaultIdentityId = DefaultIdentityEntity.Id
                    SetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId, defaultIdentityId)
                Else
                    DefaultIdentityEntity = New IdentityEntity(defaultIdentityId, Me)
                End If
                _DefaultIdentity = DefaultIdentityEntity
            End If
            Return _DefaultIdentity
        End Get

        '' Set the passed value to the owner default identity property
        Set(ByVal Value As IdentityEntity)
            Dim defaultIdentityId As Object

            '' Passed Value is required.
            If Value Is Nothing Then
                ' Same rules as the RealIdentity setter: Nothing throws, and otherwise both the
                ' cache and DefaultIdentityId are replaced.
                Throw New ArgumentNullException
            End If
            defaultIdentityId = Value.Id
            _DefaultIdentity = Value
            SetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId, defaultIdentityId)
        End Set
    End Property

#End Region

#Region "Property RealMailingAddress"
    ''' <summary>
    ''' Gets the Mailing Address of the Real Identity of this Owner
    ''' </summary>
    ''' <remarks>The information obtained here will be offered throughout
    ''' the system when this address is needed.  If it is not provided
    ''' no address can be offered.</remarks>
    Public ReadOnly Property RealMailingAddress() As AddressEntity
        Get
            ' Taken once from RealIdentity and kept until InitializeEntityInternal clears it, even
            ' if RealIdentity is later set to another identity.
            If _RealMailingAddress Is Nothing Then
                _RealMailingAddress = RealIdentity.MailingAddress
            End If
            Return _RealMailingAddress
        End Get
    End Property

#End Region

#Region "Property RealContactPhone"

    ''' <summary>
    ''' Returns Nothing rather than an empty string when the address has no phone number;
    ''' RealContactFax behaves the same way for the fax number.
    ''' </summary>
    Public ReadOnly Property RealContactPhone() As String
        Get
            Dim rm As AddressEntity
            If _RealContactPhone Is Nothing Then
                rm = RealMailingAddress
                If Not (rm Is Nothing) Then
                    _RealContactPhone = rm.PhoneNumber
                End If
            End If
            Return _RealContactPhone
        End Get
    End Property

#End Region

#Region "Property RealContactFax"
    Public ReadOnly Property RealContactFax() As String
        Get
            Dim rm As AddressEntity

            If _RealContactFax Is Nothing Then
                rm = RealMailingAddress
                If Not (rm Is Nothing) Then
                    _RealContactFax = rm.FaxNumber
                End If
            End If
            Return _RealContactFax
        End Get
    End Property
#End Region

#Region "Property CategoryEntityCollection PriceListCategories"

    ''' <summary>
    ''' Gets all Price List Categories for this Owner
    ''' </summary>
    ''' <value>CategoryEntityCollection</value>
    ''' <returns>Collection of Categories</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PriceListCategories() As CategoryEntityCollection
        Get
            ' Same query as ItemCategories, but for PriceListEntity. The collection gets
            ' stp_Owners_GetCategories as its command name and no id column names, and it is not
            ' among the collections updated on save.
            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            Dim coll As GenericEntityCollection
            Dim collectionName As String
            Dim ids As String

            collectionName = GetCollectionName(PROPERTIES_COLLECTION_PriceListCategories)
            coll = GetCollection(collectionName)
            If Basic.IsEmpty(coll) Then
                db = Database
                db.CreateCommand("stp_Owners_GetCategories")
                db.AddParameter("OwnerId", Id)
                db.AddParameter("SupportedEntityTypeId", GenericDBManager.EntityType.PriceListEntity)
                db.AddParameter("Levels", 0)
                ds = db.ExecuteDataSet
                ids = db.RetrieveGroupGuids(0)
                coll = New CategoryEntityCollection(Me, ds, Nothing, Me, "stp_Owners_GetCategories", Nothing, Nothing, Nothing, ids)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, CategoryEntityCollection)
        End Get
    End Property

#End Region

#Region "Property StatusName"
    Public ReadOnly Property StatusName() As String
        Get
            ' Falls back to an empty string when the status has no description.
            Return Basic.AsString(Status.Description, "")
        End Get
    End Property
#End Region

#Region "Properties for Empty PropertySet and Configuration"

    Private _EmptyPropertySet As PropertySetEntity
    Private _EmptyConfiguration As ConfigurationEntity

    ''' <summary>
    ''' Built once from the id stored under EmptyPropertySetId, 0 when none is stored, and kept
    ''' until reinitialization.
    ''' </summary>
    Public ReadOnly Property EmptyPropertySet() As PropertySetEntity
        Get
            Dim ps As PropertySetEntity

            ps = _EmptyPropertySet

            If Basic.IsEmpty(ps) Then
                Dim idCurrency As Integer

                idCurrency = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_EmptyPropertySetId), 0)
                _EmptyPropertySet = New PropertySetEntity(idCurrency)
                ps = _EmptyPropertySet
            End If
            Return ps
        End Get
    End Property

    ''' <summary>
    ''' Asks stp_Owner_GetEmptyConfiguration for a single value with ExecuteScalar and wraps
    ''' whatever id Basic.AsInteger yields; that entity is cached, so the query runs once per
    ''' initialization.
    ''' </summary>
    Public ReadOnly Property EmptyConfiguration() As ConfigurationEntity
        Get
            Dim ec As ConfigurationEntity

            ec = _EmptyConfiguration
            If Basic.IsEmpty(ec) Then
                Dim db As GenericDBManager
                Dim configurationId As Integer

                db = Database
                db.CreateCommand("stp_Owner_GetEmptyConfiguration")
                db.AddParameter("OwnerId", Id)

                configurationId = Basic.AsInteger(db.ExecuteScalar())
                ec = New ConfigurationEntity(configurationId)
                _EmptyConfiguration = ec
            End If
            Return ec
        End Get
    End Property

#End Region

#Region "GenericBuyPriceList"

    Private _GenericBuyPriceList As PriceListEntity

    ''' <summary>
    ''' Looks up the owner's generic buy price list with stp_Owners_SearchPriceLists, IsGeneric 1
    ''' and Levels -1, reading only the first value through ExecuteScalar.
    ''' </summary>
    Public ReadOnly Property GenericBuyPriceList() As PriceListEntity
        Get
            Dim ps As PriceListEntity

            ps = _GenericBuyPriceList

            If Basic.IsEmpty(ps) Then
                Dim db As GenericDBManager
                Dim idPriceList As Integer

                db = Database
                db.CreateCommand("stp_Owners_SearchPriceLists")
                db.AddParameter("OwnerId", Id)
                db.AddParameter("Levels", -1)
                db.AddParameter("PriceListTypeId", PriceListType.CategoryType.Buy)
                db.AddParameter("IsGeneric", 1)

                ' A result of 0 means none exists: the cache is set to Nothing, so every later
                ' access queries again, and AnonymousContact then sets no buy default.
                idPriceList = Basic.AsInteger(db.ExecuteScalar())
                If Not (idPriceList = 0) Then
                    ps = New PriceListEntity(idPriceList)
                    _GenericBuyPriceList = ps
                Else
                    _GenericBuyPriceList = Nothing
                End If

            End If
            Return _GenericBuyPriceList
        End Get
    End Property

#End Region

#Region "GenericSellPriceList"

    Private _GenericSellPriceList As PriceListEntity

    ''' <summary>
    ''' Same as GenericBuyPriceList, with PriceListType.CategoryType.Sell, the same zero-means-none
    ''' rule and the same repeated queries while none exists.
    ''' </summary>
    Public ReadOnly Property GenericSellPriceList() As PriceListEntity
        Get
            Dim ps As PriceListEntity

            ps = _GenericSellPriceList

            If Basic.IsEmpty(ps) Then
                Dim db As GenericDBManager
                Dim idPriceList As Integer

                db = Database
                db.CreateCommand("stp_Owners_SearchPriceLists")
                db.AddParameter("OwnerId", Id)
                db.AddParameter("Levels", -1)
                db.AddParameter("PriceListTypeId", PriceListType.CategoryType.Sell)
                db.AddParameter("IsGeneric", 1)

                idPriceList = Basic.AsInteger(db.ExecuteScalar())

                If Not (idPriceList = 0) Then
                    ps = New PriceListEntity(idPriceList)
                    _GenericSellPriceList = ps
                Else
                    _GenericSellPriceList = Nothing
                End If

            End If
            Return _GenericSellPriceList
        End Get
    End Property

#End Region

#Region "Property IsCurrentOwner"

    ''' <summary>
    ''' Gets a value indicating whether the current owner of the system is this one.
    ''' </summary>
    ''' <remarks>Mostly used by the GUI to determine to offer certain functionality
    ''' In the form of hidden hyperlinks</remarks>
    Public ReadOnly Property IsCurrentOwner() As Boolean
        Get
            ' Compares by Id rather than by reference, so a separately loaded instance of the same
            ' owner counts as current; when there is no current owner it returns False.
            Dim owner As OwnerEntity

            owner = CurrentOwner
            If Basic.IsNull(owner) OrElse owner.Id <> Me.Id Then
                Return False
            End If
            Return True
        End Get
    End Property
#End Region

#Region "Overridden Properties"

    ''' <summary>
    ''' These overrides give the base class the entity type and the procedures used to load and
    ''' update the owner row.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.OwnerEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Owners_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Owners_Set"
        End Get
    End Property

#End Region
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Each constructor only forwards to the matching base constructor; no owner fields are set
    ''' here, since they are filled lazily.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal manager As ManagerEntity)
        MyBase.New(manager)
    End Sub

    Public Sub New(ByVal id As Integer, ByVal manager As ManagerEntity)
        MyBase.New(id, manager)
    End Sub

#End Region

#Region "Methods"

    Public Sub PreLoad()
        Dim db As GenericDBManager
        Dim ds As CommonDataSet

        db = Database
        db.CreateCommand("stp_Owners_PreLoad")
        db.AddParameter("Id", Id)
        ds = db.ExecuteDataSet()

    End Sub

    ' Checks if a warehouse is empty or not

    Public Function WarehouseHasItems(ByVal warehouseId As Integer, ByVal history As Boolean) As Boolean

        Dim db As GenericDBManager
        Dim tb As DataTable
        db = Database

        ' The answer is simply whether the procedure returns at least one row. With history set,
        ' OnlyHistory 1 is added; otherwise the parameter is left out and the procedure's own
        ' default applies.
        db.CreateCommand("stp_Warehouse_HasInventory")
        db.AddParameter("WarehouseId", warehouseId)
        db.AddParameter("OwnerId", Id)
        If history Then
            db.AddParameter("OnlyHistory", 1)
        End If
        tb = db.ExecuteDataTable()
        If tb.Rows.Count > 0 Then
            Return True
        Else : Return False
        End If

    End Function


    '' Creates a WorkOrderEntityCollection of posted work orders of the types
    '' whose ids are passed as a comma separated list.
    Public Function GetPostedOrders(ByVal WorkOrderTypeIds As String) As WorkOrderEntityCollection
        Dim db As GenericDBManager
        Dim ds As CommonDataSet
        Dim ids As String
        Dim _workOrders As WorkOrderEntityCollection

        ' WorkOrderTypeIds is passed through unchanged, for example the single RPKG value or the
        ' WOIn and WOOut values joined by a comma. The collection carries stp_Owner_SetWorkOrders
        ' and the id column names, and it is not cached here; the calling properties cache it.
        db = Database
        db.CreateCommand("stp_Owners_GetPostedWorkOrders")
        db.AddParameter("Id", Id)
        db.AddParameter("WorkOrderTypeIds", WorkOrderTypeIds)

        ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
        ids = db.RetrieveGroupGuids(0)
        _workOrders = New WorkOrderEntityCollection(Me, ds, Nothing, Me, "stp_Owner_SetWorkOrders", _
                          "EntityId", "AddIds", "DeleteIds", ids)

        Return _workOrders

    End Function

    '' Creates a WorkOrderEntityCollection of un-posted work orders of the types
    '' whose ids are passed as a comma separated list.
    Public Function GetUnpostedOrders(ByVal workOrderTypeIds As String) As WorkOrderEntityCollection
        Dim db As GenericDBManager
        Dim ds As CommonDataSet
        Dim ids As String
        Dim _workOrders As WorkOrderEntityCollection

        ' Same shape as GetPostedOrders, using stp_Owners_GetUnPostedWorkOrders.
        db = Database
        db.CreateCommand("stp_Owners_GetUnPostedWorkOrders")
        db.AddParameter("Id", Id)
        db.AddParameter("WorkOrderTypeIds", workOrderTypeIds)

        ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
        ids = db.RetrieveGroupGuids(0)
        _workOrders = New WorkOrderEntityCollection(Me, ds, Nothing, Me, "stp_Owner_SetWorkOrders", _
                          "EntityId", "AddIds", "DeleteIds", ids)

        Return _workOrders

    End Function

    ''' <summary>
    ''' GetQuantitiesByItem returns an ArrayList of quanitities for a given item.  There may be
    ''' repeates in the case that an item is held in different locations.
    ''' </summary>
    ''' <param name="item"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInventoryQuantitiesByItem(ByVal item As ItemEntity) As ArrayList
        Dim db As GenericDBManager
        Dim ft As Boolean
        Dim iqt As InventoryQuantity
        Dim tb As DataTable
        Dim icValue As Integer
        Dim configuration, itemId, locationId, ratioId As Integer
        Dim ctNA As WorkOrderEntryConditionType
        Dim ctL As WorkOrderEntryConditionType
        Dim ctD As WorkOrderEntryConditionType
        Dim al As ArrayList
        Dim dr As DataRow

        ' Returns one InventoryQuantity per row. A new, unsaved item gives an empty list without
        ' any query, while Nothing runs the query with no ItemId and so covers every item of the
        ' owner.
        db = Database
        db.CreateCommand("stp_Inventory_GetInventoryQuantitiesByItem")
        db.AddParameter("OwnerId", Id)
        al = New ArrayList

        If item IsNot Nothing Then
            ft = item.IsNew
        End If

        ' ft is False here both for Nothing and for a saved item, so only those two cases reach
        ' the query.
        If Not (ft) Then
            '' This is the query for the item quantities
            itemId = 0
            Dim description As String = Nothing
            If Not (item Is Nothing) Then
                ft = item.IsNew
                db.AddParameter("ItemId", item.Id)
            End If
            tb = db.ExecuteDataTable(GenericDBManager.ExecuteState.ForSearch)

            ' The three condition types are built once and shared by all rows: Intact rows get
            ' ctL, Dameged rows ctD and Loose rows ctNA, and a row with any other ConditionTypeId
            ' leaves ConditionType unset.
            ctNA = New WorkOrderEntryConditionType(WorkOrderEntryConditionType.Loose, "Loose")
            ctD = New WorkOrderEntryConditionType(WorkOrderEntryConditionType.Dameged, "Dameged")
            ctL = New WorkOrderEntryConditionType(WorkOrderEntryConditionType.Intact, "Intact")

            For Each dr In tb.Rows
                iqt = New InventoryQuantity
                ' Each id is taken from the current row; the comparison only skips assigning an
                ' equal value, so every quantity reflects its own row.
                If (CType(dr("ItemId"), Integer) <> itemId) Then
                    itemId = CType(dr("ItemId"), Integer)
                End If
                If (CType(dr("LocationId"), Integer) <> locationId) Then
                    locationId = CType(dr("LocationId"), Integer)
                End If

                If (CType(dr("RatioId"), Integer) <> ratioId) Then
                    ratioId = CType(dr("RatioId"), Integer)
                End If

                If (CType(dr("ConditionTypeId"), Integer) <> icValue) Then
                    icValue = CType(dr("ConditionTypeId"), Integer)
                End If

                If (CType(dr("ConfigurationId"), Integer) <> configuration) Then
                    configuration = CType(dr("ConfigurationId"), Integer)
                End If

                iqt.Owner = Me
                ' Item, location and ratio are new entities made from the ids alone, one set per
                ' row, never shared between rows.
                iqt.Item = New ItemEntity(itemId)
                iqt.Location = New LocationEntity(locationId)
                iqt.Ratio = New RatioEntity(ratioId)
                iqt.ConfigurationId = configuration
                Select Case icValue
                    Case WorkOrderEntryConditionType.Intact
                        iqt.ConditionType = ctL
                    Case WorkOrderEntryConditionType.Dameged
                        iqt.ConditionType = ctD
                    Case WorkOrderEntryConditionType.Loose
                        iqt.ConditionType = ctNA
                End Select

                ' Description, ItemQuantity and CartonQuantity are cast directly, so a DBNull in
                ' any of them raises an InvalidCastException.
                iqt.Description = CType(dr(GenericEntity.PROPERTIES_COMMON_Description), String)

                iqt.ItemsQuantity = CType(dr("ItemQuantity"), Integer)
                iqt.CartonQuantity = CType(dr("CartonQuantity"), Integer)
                al.Add(iqt)
            Next
        End If
        Return al

    End Function

    Private Function SearchContacts(ByVal category As CategoryEntity, ByVal contactName As String) As ContactEntityCollection
        Dim db As GenericDBManager
        Dim ds As CommonDataSet
        Dim ids As String
        Dim contacts As ContactEntityCollection

        ' The filters are optional: CatId is added only for a category that is not Nothing and
        ' passes the IsNew <= False test, and ContactName only when it is not empty. Contacts
        ' calls this with neither.
        db = Database
        db.CreateCommand("stp_Owners_SearchContacts")
        db.AddParameter("OwnerId", Id)

        If Not (category Is Nothing) AndAlso category.IsNew <= False Then
            db.AddParameter("CatId", category.Id)
        End If

        If Not Basic.IsEmpty(contactName) Then db.AddParameter(PROPERTIES_ENTITY_ContactName, contactName)
        ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
        ids = db.RetrieveGroupGuids(0)
        contacts = New ContactEntityCollection(Me, ds, Nothing, Me, Nothing, _
             Nothing, Nothing, Nothing, ids)
        Return contacts

    End Function

    Private Function SearchItems(ByVal category As CategoryEntity, ByVal itemName As String, ByVal itemUpcNumber As String) As ItemEntityCollection
        Dim db As GenericDBManager
        Dim ds As CommonDataSet
        Dim ids As String
        Dim Items As ItemEntityCollection

        ' Same filter scheme as SearchContacts, plus an optional ItemUpcNumber; the result is
        ' returned uncached, and Items caches it.
        db = Database
        db.CreateCommand("stp_Owners_SearchItems")
        db.AddParameter("OwnerId", Id)
        If Not (category Is Nothing) AndAlso category.IsNew <= False Then
            db.AddParameter("CatId", category.Id)
        End If

        If Not Basic.IsEmpty(itemName) Then db.AddParameter("ItemName", itemName)
        If Not Basic.IsEmpty(itemUpcNumber) Then db.AddParameter("ItemUpcNumber", itemUpcNumber)
        ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
        ids = db.RetrieveGroupGuids(0)
        Items = New ItemEntityCollection(Me, ds, Nothing, Me, Nothing, Nothing, _
                                Nothing, Nothing, ids)
        Return Items
    End Function

    Private Function SearchPriceLists(ByVal category As CategoryEntity, ByVal Levels As Integer) As PriceListEntityCollection
        Dim db As GenericDBManager
        Dim ds As CommonDataSet

        ' This private overload, used by PriceLists, filters by category and Levels instead of by
        ' id and name, and passes no command name to the collection.
        db = Database
        db.CreateCommand("stp_Owners_SearchPriceLists")
        db.AddParameter("OwnerId", Id)
        If Not (category Is Nothing) AndAlso category.IsNew <= False Then
            db.AddParameter("CatId", category.Id)
        End If

        If Not Basic.IsEmpty(Levels) Then db.AddParameter("Levels", Levels)
        ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.ForPreLoad)
        Dim ids As String
        ids = db.RetrieveGroupGuids(0)
        Return New PriceListEntityCollection(Me, ds, Nothing, Me, Nothing, Nothing, Nothing, Nothing, ids)
    End Function

    ''' <summary>
    ''' Clears the caches that CarriersContacts and CustomBrokersContacts fill when no matching
    ''' category exists; it leaves Contacts alone, which ClearAllContacts clears.
    ''' </summary>
    Public Overloads Sub ClearContacts()
        ClearCollection(PROPERTIES_COLLECTION_Carriers, True)
        ClearCollection(PROPERTIES_COLLECTION_CustomBrokers, True)
    End Sub

    Public Overloads Sub ClearWarehouses()
        ClearCollection(PROPERTIES_COLLECTION_Warehouses, True)
    End Sub

    Public Overloads Sub ClearAllContacts()
        ClearCollection(PROPERTIES_COLLECTION_Contacts, True)
    End Sub

    ''' <summary>
    ''' Both category clears also drop AllCategoriesForPreLoad, since that cache is loaded without
    ''' an entity type filter.
    ''' </summary>
    Public Sub ClearItemsCategories()
        ClearCollection(PROPERTIES_COLLECTION_AllCateoriesForPreLoad, True)
        ClearCollection(PROPERTIES_COLLECTION_ItemCategories, True)
    End Sub

    Public Sub ClearContactsCategories()
        ClearCollection(PROPERTIES_COLLECTION_AllCateoriesForPreLoad, True)
        ClearCollection(PROPERTIES_COLLECTION_ContactCategories, True)
    End Sub

    ' Loads all Strings from the database applying the passed criteria

    Public Function GetDescriptionsString(ByVal culture As Globalization.CultureInfo, ByVal entity As GenericEntity, ByVal ParamArray excludeArgs() As String) As ArrayList
        Dim cultureId As String
        Dim stringId As Integer
        Dim value As String
        Dim s As StringValueType
        Dim db As GenericDBManager
        Dim ft As DataTable
        Dim sh As Hashtable
        Dim dr As DataRow
        Dim coll As ArrayList

        ' Filters are added only when given: CultureId from culture.Name, only the first
        ' excludeArgs entry as CultureExcludeList, and EntityTypeId with EntityId when entity is
        ' not empty. Rows are deduplicated by StringValue in row order, so when two rows carry the
        ' same text in different cultures only the first is returned.
        coll = New ArrayList
        db = Database
        db.CreateCommand("stp_Owners_LoadDescriptionsStrings")
        db.AddParameter("OwnerId", Id)
        If Not (Basic.IsEmpty(culture)) Then
            db.AddParameter("CultureId", culture.Name)
        End If
        If excludeArgs.Length > 0 Then
            db.AddParameter("CultureExcludeList", excludeArgs(0))
        End If
        If Not (Basic.IsEmpty(entity)) Then
            db.AddParameter("EntityTypeId", entity.EntityTypeId)
            db.AddParameter("EntityId", entity.Id)
        End If

        ft = db.ExecuteDataTable()
        If ft.Rows.Count > 0 Then
            ' The Hashtable serves only as a set of the values already seen.
            sh = New Hashtable
            For Each dr In ft.Rows
                value = CType(dr("StringValue"), String)
                '' Only add this value to the arraylist if not repeated already
                If (Not sh.ContainsKey(value)) Then
                    sh.Add(value, value)
                    cultureId = CType(dr("CultureId"), String)
                    stringId = CType(dr("StringId"), Integer)
                    s = New StringValueType(value, cultureId, stringId)
                    coll.Add(s)
                End If
            Next
        End If

        Return coll
    End Function

    Public Overloads Sub ClearDefaultCurrency()
        '' Simply by setting the _DefaultCurrency to Nothing the 
        '' Setter and the Getter of the DefaultCurrency are forced 
        '' to re-load the Owner DefaultCurrency.
        _DefaultCurrency = Nothing
    End Sub

    ''' <summary>
    ''' The result of Load is ignored, so this returns the same instance whether or not the actor
    ''' was found.
    ''' </summary>
    Public Function LoadActor(ByVal actorId As Integer) As IActor Implements IActor.LoadActor
        Load(actorId)
        Return Me
    End Function

    ''' <summary>
    ''' The base lookup by name decides success. Only then is stp_Owners_LoadByName asked for the
    ''' owner id, and the owner is loaded again by that id. The value returned is the base result,
    ''' not that of the second load.
    ''' </summary>
    Public Overrides Function Load(ByVal name As String) As Boolean
        Dim loaded As Boolean

        loaded = MyBase.Load(name)
        If loaded Then

            ' Get the owner id and load it
            Dim db As GenericDBManager
            Dim ownerId As Integer
            Dim r As Object

            db = Database
            db.CreateCommand("stp_Owners_LoadByName")
            db.AddParameter(GenericEntity.PROPERTIES_COMMON_Name, name)
            r = db.ExecuteScalar()
            ' When the scalar cannot be converted, the current Id is used instead.
            ownerId = Basic.AsInteger(r, Id)

            ' The second load runs with True as its second argument.
            Load(ownerId, True)
        End If
        Return loaded
    End Function

    Public Function GetInventoryItems(ByVal balance As InventoryBalance) As ItemEntityCollection

        Dim db As GenericDBManager
        Dim ds As CommonDataSet
        Dim ids As String
        Dim items As ItemEntityCollection
        ' Returns an uncached collection for the given balance, queried with ExecuteState.Search;
        ' ActiveInventory is the cached Balanced case.
        db = Database
        db.CreateCommand("stp_Inventory_GetInventoryQuantities")
        db.AddParameter("OwnerId", Id)
        db.AddParameter("Balance", balance)
        ds = db.ExecuteDataSet(GenericDBManager.ExecuteState.Search)
        ids = db.RetrieveGroupGuids(0)
        items = New ItemEntityCollection(Me, ds, Nothing, Me, Nothing, _
               Nothing, Nothing, Nothing, ids)
        Return items
    End Function

#End Region

#Region "Optimized Overrides"

    ''' <summary>
    ''' Drops the collection caches and lazily built fields so that no data from the previously
    ''' loaded owner survives. Any new cached field or collection needs a matching reset here, or
    ''' its getter would keep returning the old owner's data.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        '' If the owner is set, there is a possibility of changing the ItemCategories information
        '' For debugging purposes this possibility is not really avoided because the DB constraints
        '' will prevent us from corrupting existing information.
        ClearCollection(PROPERTIES_COLLECTION_ItemCategories, True)
        ClearCollection(PROPERTIES_COLLECTION_ContactCategories, True)

        ClearCollection(PROPERTIES_COLLECTION_WorkOrders, True)
        ClearCollection(PROPERTIES_COLLECTION_UnPostedWorkOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_PostedWorkOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_PostedRepackageOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_UnPostedRepackageOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_RepackageOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_UnPostedTransferOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_TransferOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_PostedTransferOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_Warehouses, False)
        ClearCollection(PROPERTIES_COLLECTION_Contacts, True)
        ClearCollection(PROPERTIES_COLLECTION_PriceLists, True)
        ClearCollection(PROPERTIES_COLLECTION_ActiveInventory, True)
        ClearCollection(PROPERTIES_COLLECTION_PostedEntries, False)
        ClearCollection(PROPERTIES_COLLECTION_Identities, False)

        ClearCollection(PROPERTIES_COLLECTION_Carriers, True)
        ClearCollection(PROPERTIES_COLLECTION_CustomBrokers, True)
        ClearCollection(PROPERTIES_COLLECTION_Items, True)

        ClearCollection(PROPERTIES_COLLECTION_ItemsDescriptions, False)
        ClearCollection(PROPERTIES_COLLECTION_AllProperties, False)
        ClearCollection(PROPERTIES_COLLECTION_DefaultProperties, False)
        ClearCollection(PROPERTIES_COLLECTION_Manufacturers, False)
        ClearCollection(PROPERTIES_COLLECTION_GetAllLocations, False)
        ClearCollection(PROPERTIES_COLLECTION_AllCateoriesForPreLoad, True)
        ClearCollection(PROPERTIES_COLLECTION_Counters, True)
        ClearCollection(PROPERTIES_COLLECTION_PriceListCategories, True)
        ' Each field reset to Nothing makes its property rebuild from the stored ids on the next
        ' read.
        _Manager = Nothing
        _DefaultCurrency = Nothing
        _RealIdentity = Nothing
        _DefaultIdentity = Nothing
        _CurrentIdentityIndex = 0
        _RealMailingAddress = Nothing
        _RealContactFax = Nothing
        _RealContactPhone = Nothing
        _OwnerContact = Nothing
        _ManagerContact = Nothing
        _AnonymousContact = Nothing
        _EmptyPropertySet = Nothing
        _EmptyConfiguration = Nothing
        _GenericBuyPriceList = Nothing
        _GenericSellPriceList = Nothing
        _RegionDescription = Nothing
        Return True
    End Function

    ''' <summary>
    ''' ManagerId comes from the stored value or, when none is stored, from
    ''' ManagerEntity.CurrentManager, so a new owner is tied to the current manager and
    ''' CurrentManager must be set for that case.
    ''' </summary>
    Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
        Dim ManagerId As Integer

        '' If it is an insert set this current manager id
        ManagerId = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ManagerId), ManagerEntity.CurrentManager.Id)
        db.AddParameter(PROPERTIES_ENTITY_ManagerId, ManagerId)
    End Sub

    ''' <summary>
    ''' b records whether the two identities share an id before anything is saved.
    ''' </summary>
    Protected Overrides Function PreUpdateInternal() As Boolean
        Dim r As IdentityEntity
        Dim b As Boolean

        b = (RealIdentity.Id = DefaultIdentity.Id)

        r = RealIdentity
        ' The real identity is always saved and then set back, which stores its current Id under
        ' RealIdentityId.
        r.Update(False)
        RealIdentity = r

        If Not (b) Then
            '' If the default identity differs from the real one
            '' update the default identity too
            r = DefaultIdentity
            r.Update(False)
            DefaultIdentity = r
        End If
        ' When the identities were shared, r is still the real identity, so this keeps
        ' DefaultIdentityId equal to RealIdentityId; otherwise it reassigns the saved default
        ' identity.
        DefaultIdentity = r
        Return True
    End Function

    ''' <summary>
    ''' Saves eight of the cached collections; FillLockListforUpdateInternal locks the same eight,
    ''' so a name added or removed in one should change in the other too.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean

        UpdateCollection(PROPERTIES_COLLECTION_ItemCategories)
        UpdateCollection(PROPERTIES_COLLECTION_Warehouses)
        UpdateCollection(PROPERTIES_COLLECTION_Identities)
        UpdateCollection(PROPERTIES_COLLECTION_UnPostedWorkOrders)
        UpdateCollection(PROPERTIES_COLLECTION_UnPostedTransferOrders)
        UpdateCollection(PROPERTIES_COLLECTION_PostedRepackageOrders)
        UpdateCollection(PROPERTIES_COLLECTION_UnPostedRepackageOrders)
        UpdateCollection(PROPERTIES_COLLECTION_ContactCategories)
        ' Afterwards the manager is reloaded by its own id.
        With Manager
            .Load(.Id)
        End With

        Return True
    End Function

    ''' <summary>
    ''' Collects what a save touches: the owner, the real identity, the default identity only when
    ''' its id differs, the same eight collections PostUpdateInternal updates, and the Owners lists
    ''' of the current manager and the current user.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Dim c As GenericCollection
        Dim r As GenericEntity
        Dim b As Boolean

        AddLockedDatum(lda, Me)

        b = (RealIdentity.Id = DefaultIdentity.Id)

        r = RealIdentity
        AddLockedDatum(lda, r)

        ' A default identity that shares the real identity's id is locked only once, through the
        ' real identity.
        If Not (b) Then
            r = DefaultIdentity
            AddLockedDatum(lda, r)
        End If

        c = GetCollection(PROPERTIES_COLLECTION_ItemCategories)
        AddLockedGroupsDatum(lda, c)

        c = GetCollection(PROPERTIES_COLLECTION_Warehouses)
        AddLockedGroupsDatum(lda, c)

        c = GetCollection(PROPERTIES_COLLECTION_Identities)
        AddLockedGroupsDatum(lda, c)

        c = GetCollection(PROPERTIES_COLLECTION_UnPostedWorkOrders)
        AddLockedGroupsDatum(lda, c)

        c = GetCollection(PROPERTIES_COLLECTION_UnPostedTransferOrders)
        AddLockedGroupsDatum(lda, c)


        c = GetCollection(PROPERTIES_COLLECTION_PostedRepackageOrders)
        AddLockedGroupsDatum(lda, c)

        c = GetCollection(PROPERTIES_COLLECTION_UnPostedRepackageOrders)
        AddLockedGroupsDatum(lda, c)

        c = GetCollection(PROPERTIES_COLLECTION_ContactCategories)
        AddLockedGroupsDatum(lda, c)

        ' Reading CurrentManager and CurrentUser here means both must be set whenever an owner is
        ' saved.
        c = ManagerEntity.CurrentManager.Owners
        AddLockedGroupsDatum(lda, c)

        c = UserEntity.CurrentUser.Owners
        AddLockedGroupsDatum(lda, c)

        Return lda
    End Function

    ''' <summary>
    ''' For the ManagerId parameter the uniqueness check uses this owner's Manager.Id; every other
    ''' parameter is resolved by the base class.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case PROPERTIES_ENTITY_ManagerId
                Return Manager.Id
        End Select
        Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
    End Function

#End Region

#Region "Shared Methods"

    ''' <summary>
    ''' Taken from the current user, so it is Nothing when UserEntity.CurrentUser is Nothing or that
    ''' user has no current owner.
    ''' </summary>
    Public Shared ReadOnly Property CurrentOwner() As OwnerEntity
        Get
            Dim owner As OwnerEntity
            Dim user As UserEntity

            user = UserEntity.CurrentUser

            owner = Nothing
            If user IsNot Nothing Then
                owner = user.CurrentOwner
            End If

            Return owner
        End Get
    End Property

    ''' <summary>
    ''' Shared and bound to the current user and that user's current owner; if either is Nothing,
    ''' the call fails with a NullReferenceException.
    ''' </summary>
    Public Shared Function GetWorkOrderClasses() As ShipmentClassEntityCollection
        Dim db As GenericDBManager
        Dim ds As CommonDataSet
        Dim ids As String
        Dim coll As ShipmentClassEntityCollection
        Dim currentUser As UserEntity

        currentUser = UserEntity.CurrentUser
        Dim CurrentOwner As OwnerEntity = currentUser.CurrentOwner

        ' Opens its own GenericDBManager with the current user's name and password instead of
        ' using an instance's Database.
        db = GenericDBManager.CreateDBManager(currentUser.Name, currentUser.Password)
        db.CreateCommand("stp_WorkOrder_GetShippingClasses")
        db.AddParameter("OwnerId", CurrentOwner.Id)
        ds = db.ExecuteDataSet
        ids = db.RetrieveGroupGuids(0)
        coll = New ShipmentClassEntityCollection(Nothing, ds, Nothing, CurrentOwner, _
            Nothing, Nothing, Nothing, Nothing, ids)
        Return coll

    End Function

#End Region

#Region "Inventory Quantities"

    ''' <summary>
    ''' Passed by GetInventoryItems as the Balance parameter of
    ''' stp_Inventory_GetInventoryQuantities; ActiveInventory uses Balanced.
    ''' </summary>
    Public Enum InventoryBalance
        None
        ZeroBalanced
        Balanced
        WithHistory
    End Enum

#End Region

End Class
