' Models a manager as a GenericEntity whose scalar fields live in a keyed property store. Its
' related warehouses, stores, locations, assets, services, cycle countings, owners, identities and
' counters are loaded on demand by stored procedures and cached under collection names. Each
' collection getter looks in the cache first, queries only when nothing is cached, and stores the
' new collection so later reads reuse it. The real and default identities are created or loaded
' lazily, and their ids are written back as properties. The base class's lifecycle hooks tie it
' together: InitializeEntityInternal and ProcessPropertiesInternal drop caches, PreUpdateInternal
' saves the identities, PostUpdateInternal saves six collections, and
' FillLockListforUpdateInternal names what must be locked.
Option Strict On
Option Explicit On
Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' Represents the most powerful user. This class is used to simulate the behavior of more than
''' one manager, which can, in fact, only be represented by a single user.
''' </summary>
Partial Public Class ManagerEntity
    Inherits GenericEntity
    Implements IActor

#Region "Internal Properties and Member Variables"
    ''' <summary>
    ''' Keys for the scalar fields read and written through GetPropertyValue and SetPropertyValue.
    ''' The key string is what counts, not the constant name, which can differ in case, as with
    ''' BirthDay and "Birthday".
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
    ''' <summary>
    ''' Holds the id of the default identity. The DefaultIdentity getter reads a missing value as 0
    ''' and then falls back to the real identity.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_DefaultIdentityId As String = "DefaultIdentityId"
    ''' <summary>
    ''' Holds the id of the real identity. A value read as 0 makes the RealIdentity getter create a
    ''' new identity and store that identity's id here.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_RealIdentityId As String = "RealIdentityId"

    ''' <summary>
    ''' Collection keys. The getters pass them through GetCollectionName before the cache lookup,
    ''' while ClearCollection, UpdateCollection and the lock list take the constants as they stand.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_StorageLocations As String = "ManagerEntity.StorageLocations"
    Protected Friend Const PROPERTIES_COLLECTION_Warehouses As String = "ManagerEntity.Warehouses"
    Protected Friend Const PROPERTIES_COLLECTION_Stores As String = "ManagerEntity.Stores"
    Protected Friend Const PROPERTIES_COLLECTION_Assets As String = "ManagerEntity.Assets"
    Protected Friend Const PROPERTIES_COLLECTION_CycleCountings As String = "ManagerEntity.CycleCountings"
    Protected Friend Const PROPERTIES_COLLECTION_Services As String = "ManagerEntity.Services"
    Protected Friend Const PROPERTIES_COLLECTION_Owners As String = "ManagerEntity.Owners"
    Protected Friend Const PROPERTIES_COLLECTION_StoresAndWarehouses As String = "ManagerEntity.StoresAndWarehouses"
    Protected Friend Const PROPERTIES_COLLECTION_StoresAndWarehousesLocations As String = "ManagerEntity.StoresAndWarehousesLocations"

    Protected Friend Const PROPERTIES_COLLECTION_Identities As String = "ManagerEntity.Identities"
    Protected Friend Const PROPERTIES_COLLECTION_Counters As String = "ManagerEntity.Counters"
    ''' <summary>
    ''' Key of the shared list of all managers behind the Managers property;
    ''' InitializeEntityInternal clears it so the list is read again.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_Managers As String = "ManagerEntity.Managers"

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Provides access to the counters defined for a manager: invoices, etc.
    ''' </summary>
    Public ReadOnly Property Counters() As CounterEntityCollection
        Get
            Dim strCollectionName As String
            Dim colCounters As GenericEntityCollection

            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_Counters)
            colCounters = GetCollection(strCollectionName)
            If IsEmpty(colCounters) Then
                ' Counters come from CounterEntity.GetCounters with the global scope and this
                ' manager, not from a procedure called here, and are cached like the other
                ' collections.
                colCounters = CounterEntity.GetCounters(ModuleEntity.ModuleScope.GlobalScope, Me)
                SetCollection(strCollectionName, colCounters)
            End If

            Return CType(colCounters, CounterEntityCollection)
        End Get
    End Property

#Region "Warehouses and Locations"
    ''' <summary>
    ''' Provides the list of warehouses managed by a manager, ordered by warehouse order.
    ''' </summary>

    Public ReadOnly Property Warehouses() As WarehouseEntityCollection
        Get
            Dim strCollectionName As String
            Dim colWarehouses As GenericEntityCollection
            Dim Table As CommonDataSet
            Dim strGroupIds As String
            Dim dbManager As GenericDBManager

            ' The procedure runs only when the cache lookup finds no usable collection. The result
            ' is stored, so later reads and PostUpdateInternal work on the same object.
            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_Warehouses)
            colWarehouses = GetCollection(strCollectionName)
            If IsEmpty(colWarehouses) Then
                dbManager = Database
                dbManager.CreateCommand("stp_Warehouses_GetWarehouses")
                ' No manager id is passed; only the zoning type is sent, and Stores calls the same
                ' procedure with the Store type.
                dbManager.AddParameter("ZoningTypeId", LocationTypeEntity.LocationZoningType.Warehouse)
                Table = dbManager.ExecuteDataSet()

                strGroupIds = dbManager.RetrieveGroupGuids(0)

                ' The set procedure name and the three parameter names are handed to the
                ' collection along with the group ids read from the command. The existing comment
                ' in PostUpdateInternal says the collection is saved with these.
                colWarehouses = New WarehouseEntityCollection(Me, Table, Nothing, "stp_WarehouseManagers_SetWarehouses", "EntityId", "AddIds", "DeleteIds", strGroupids)

                SetCollection(strCollectionName, colWarehouses)

            End If

            Return CType(colWarehouses, WarehouseEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Provides the list of stores managed by a storeanager, ordered by store number.
    ''' </summary>

    Public ReadOnly Property Stores() As WarehouseEntityCollection
        Get
            Dim strCollectionName As String
            Dim colStores As GenericEntityCollection
            Dim Table As CommonDataSet
            Dim strGroupIds As String
            Dim dbManager As GenericDBManager

            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_Stores)
            colStores = GetCollection(strCollectionName)
            If IsEmpty(colStores) Then
                dbManager = Database
                dbManager.CreateCommand("stp_Warehouses_GetWarehouses")
                dbManager.AddParameter("ZoningTypeId", LocationTypeEntity.LocationZoningType.Store)
                Table = dbManager.ExecuteDataSet()

                strGroupIds = dbManager.RetrieveGroupGuids(0)

                ' Built with the same set procedure as Warehouses, but Stores is not among the
                ' collections PostUpdateInternal saves or the lock list covers.
                colStores = New WarehouseEntityCollection(Me, Table, Nothing, "stp_WarehouseManagers_SetWarehouses", "EntityId", "AddIds", "DeleteIds", strGroupids)

                SetCollection(strCollectionName, colStores)

            End If

            Return CType(colStores, WarehouseEntityCollection)
        End Get
    End Property

    Public ReadOnly Property StoresAndWarehouses() As WarehouseEntityCollection
        Get
            Dim strCollectionName As String
            Dim colStoresAndWarehouses As GenericEntityCollection
            Dim Table As CommonDataSet
            Dim strGroupIds As String
            Dim dbManager As GenericDBManager

            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_StoresAndWarehouses)
            colStoresAndWarehouses = GetCollection(strCollectionName)
            If IsNull(colStoresAndWarehouses) Then
                dbManager = Database
                dbManager.CreateCommand("stp_Warehouses_GetWarehouses")
                ' Unlike Warehouses and Stores, no ZoningTypeId parameter is added here.
                ' ClearStoresAndWarehouses drops this cache so the query runs again on the next
                ' read.
                Table = dbManager.ExecuteDataSet()

                strGroupIds = dbManager.RetrieveGroupGuids(0)

                colStoresAndWarehouses = New WarehouseEntityCollection(Me, Table, Nothing, "stp_WarehouseManagers_SetWarehouses", "EntityId", "AddIds", "DeleteIds", strGroupids)

                SetCollection(strCollectionName, colStoresAndWarehouses)

            End If

            Return CType(colStoresAndWarehouses, WarehouseEntityCollection)
        End Get
    End Property

    Public ReadOnly Property StoresAndWarehousesLocations() As LocationEntityCollection

        Get
            Dim strCollectionName As String
            Dim colStoresAndWarehousesLocations As GenericEntityCollection
            Dim Table As CommonDataSet
            Dim strGroupIds As String
            Dim dbManager As GenericDBManager

            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_StoresAndWarehousesLocations)
            colStoresAndWarehousesLocations = GetCollection(strCollectionName)

            If IsNull(colStoresAndWarehousesLocations) Then
                dbManager = Database
                ' The locations procedure runs with no parameters, and the collection is built
                ' with no set procedure or parameter names.
                dbManager.CreateCommand("stp_Locations_GetLocations")
                Table = dbManager.ExecuteDataSet()

                strGroupIds = dbManager.RetrieveGroupGuids(0)

                colStoresAndWarehousesLocations = New LocationEntityCollection(Me, Table, Nothing, Nothing, Nothing, Nothing, Nothing, strGroupids)

                SetCollection(strCollectionName, colStoresAndWarehousesLocations)
            End If

            Return CType(colStoresAndWarehousesLocations, LocationEntityCollection)
        End Get
    End Property


#End Region

    ''' <summary>
    ''' Provides access to the managaer contact email.
    ''' </summary>
    Public Property ContactEmail() As String
        Get
            ' The scalar getters convert the stored value with AsString, or AsDate for Birthday.
            ' The setters store the given value under the same key.
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ContactEmail))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ContactEmail, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager profession.
    ''' </summary>
    Public Property Profession() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Profession))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Profession, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager department.
    ''' </summary>
    Public Property Department() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Department))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Department, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager office.
    ''' </summary>
    Public Property Office() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Office))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Office, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager webpage.
    ''' </summary>
    Public Property WebPage() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_WebPage))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_WebPage, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager name.
    ''' </summary>
    Public Property ManagerName() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ManagerName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ManagerName, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager assistant name.
    ''' </summary>
    Public Property AssistantName() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_AssistantName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_AssistantName, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager birth day.
    ''' </summary>
    Public Property Birthday() As Date
        Get
            Return AsDate(GetPropertyValue(PROPERTIES_ENTITY_BirthDay))
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(PROPERTIES_ENTITY_BirthDay, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager title.
    ''' </summary>
    Public Property Title() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Title))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Title, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides access to the manager contact name.
    ''' </summary>
    Public Property ContactName() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ContactName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ContactName, Value)
        End Set
    End Property

    ''' <summary>
    ''' Provides the manager name. Note that this name is taken from
    ''' the associated identity.
    ''' </summary>
    Public Overrides Property Name() As String
        Get
            ' Reads and writes the base class name; the setter also copies the name to the real
            ' identity.
            Return MyBase.Name
        End Get
        Set(ByVal value As String)
            MyBase.Name = value
            ' Reading RealIdentity here can create a new identity when no id is stored. Because
            ' the base name is set first, such a new identity also receives the new name at
            ' creation.
            RealIdentity.Name = Name
        End Set
    End Property

#End Region

#Region "Properties to be loaded"
    ''' <summary>
    ''' Only reset to 0, in ProcessPropertiesInternal.
    ''' </summary>
    Private m_CurrentIdentityIndex As Integer
#End Region

#Region "Database accessible properties"
    ''' <summary>
    ''' Provides the list of assets managed by a manager.
    ''' </summary>
    Public ReadOnly Property Assets() As AssetEntityCollection
        Get
            Dim objData As CommonDataSet
            Dim strGroupIds As String
            Dim colAssets As GenericEntityCollection
            Dim strCollectionName As String

            Dim objCommand As GenericDBManager
            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_Assets)
            colAssets = GetCollection(strCollectionName)
            ' As with the other manager collections, the query runs only when nothing usable is
            ' cached; this one is filtered by the manager's Id.
            If IsEmpty(colAssets) Then
                objCommand = Database
                objCommand.CreateCommand("stp_WarehousesManager_GetAssets")
                objCommand.AddParameter("Id", Id)
                objData = objCommand.ExecuteDataSet()

                strGroupIds = objCommand.RetrieveGroupGuids(0)
                colAssets = New AssetEntityCollection(Me, objData, Nothing, "stp_WarehousesManager_SetAssets", "EntityId", "AddIds", "DeleteIds", strGroupids)

                SetCollection(strCollectionName, colAssets)
            End If

            Return CType(colAssets, AssetEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Provides the list of services (ServicesViewPane) offered by a manager.
    ''' </summary>
    Public ReadOnly Property Services() As ServiceEntityCollection
        Get
            ' The collection name is computed twice from the same key, once for the lookup and
            ' once for storing, so both refer to the same cache entry.
            Dim colServices As GenericEntityCollection = GetCollection(GetCollectionName(PROPERTIES_COLLECTION_Services))
            If IsEmpty(colServices) Then
                Dim objCommand As GenericDBManager = Database
                objCommand.CreateCommand("stp_WarehousesManager_GetServices")
                objCommand.AddParameter("Id", Id)
                Dim objData As CommonDataSet = objCommand.ExecuteDataSet()
                colServices = New ServiceEntityCollection(Me, objData, Nothing, "stp_WarehousesManager_SetServices", "EntityId", "AddIds", "DeleteIds", objCommand.RetrieveGroupGuids(0))
                SetCollection(GetCollectionName(PROPERTIES_COLLECTION_Services), colServices)
            End If
            Return CType(colServices, ServiceEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Provides the list of cycle countings managed by a manager.
    ''' </summary>
    Public ReadOnly Property CycleCountings() As CycleCountingEntityCollection
        Get
            Dim objData As CommonDataSet
            Dim strGroupIds As String
            Dim colCycleCountings As GenericEntityCollection
            Dim strCollectionName As String

            Dim objCommand As GenericDBManager
            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_CycleCountings)
            colCycleCountings = GetCollection(strCollectionName)
            If IsEmpty(colCycleCountings) Then
                objCommand = Database
                objCommand.CreateCommand("stp_WarehousesManager_GetCycleCountings")
                objCommand.AddParameter("Id", Id)
                ' CycleCountings and Owners are the only queries in this class run with
                ' ExecuteState.Enforce; the others use the overload without arguments.
                objData = objCommand.ExecuteDataSet(GenericDBManager.ExecuteState.Enforce)

                strGroupIds = objCommand.RetrieveGroupGuids(0)
                colCycleCountings = New CycleCountingEntityCollection(Me, objData, Nothing, "stp_WarehousesManager_SetCycleCountings", "EntityId", "AddIds", "DeleteIds", strGroupids)

                SetCollection(strCollectionName, colCycleCountings)
            End If

            Return CType(colCycleCountings, CycleCountingEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Provides the list of owners managed by a manager.
    ''' </summary>
    Public ReadOnly Property Owners() As OwnerEntityCollection
        Get
            Dim objCommand As GenericDBManager
            Dim colOwners As GenericEntityCollection
            Dim objData As CommonDataSet
            Dim strCollectionName As String
            Dim strGroupIds As String

            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_Owners)
            colOwners = GetCollection(strCollectionName)

            If IsEmpty(colOwners) Then
                objCommand = Database
                objCommand.CreateCommand("stp_Manager_GetOwners")
                objCommand.AddParameter("ManagerId", Id)
                ' OwnerStatus is sent as Nothing.
                objCommand.AddParameter("OwnerStatus", Nothing)
                objData = objCommand.ExecuteDataSet(GenericDBManager.ExecuteState.Enforce)

                strGroupIds = objCommand.RetrieveGroupGuids(0)
                ' The collection receives the shared CurrentManager, which can differ from this
                ' instance, and the first read of it can load Managers. Its id parameter name is
                ' "Id", not "EntityId".
                colOwners = New OwnerEntityCollection(Me, objData, Nothing, CurrentManager, "stp_Manager_SetOwners", "Id", "AddIds", "DeleteIds", strGroupids)
                SetCollection(strCollectionName, colOwners)
            End If

            Return CType(colOwners, OwnerEntityCollection)
        End Get
    End Property

    Public ReadOnly Property Identities() As IdentityEntityCollection
        Get
            Dim objCommand As GenericDBManager
            Dim colIdentities As GenericEntityCollection

            Dim objData As CommonDataSet
            Dim strCollectionName As String

            Dim strGroupIds As String

            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_Identities)
            colIdentities = GetCollection(strCollectionName)
            If IsEmpty(colIdentities) Then
                objCommand = Database
                objCommand.CreateCommand("stp_WarehouseManagers_GetIdentities")
                objCommand.AddParameter("Id", Id)

                objData = objCommand.ExecuteDataSet()

                strGroupIds = objCommand.RetrieveGroupGuids(0)
                ' This manager is passed both as the parent and as the fourth argument.
                colIdentities = New IdentityEntityCollection(Me, objData, Nothing, Me, "stp_WarehousManager_SetIdentities", "EntityId", "AddIds", "DeleteIds", strGroupids)

                SetCollection(strCollectionName, colIdentities)
            End If


            Return CType(colIdentities, IdentityEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Provides the real identity of a manager.
    ''' </summary>
    Private m_RealIdentity As IdentityEntity
    ''' <summary>
    ''' Resolves the real identity lazily: a cached object is returned, and otherwise the stored
    ''' RealIdentityId decides. With 42 stored, IdentityEntity(42, Me) is loaded. With nothing
    ''' stored, AsInteger gives 0, so a new IdentityEntity(Me) is made, given this manager's name,
    ''' and its Id is written back.
    ''' </summary>
    Public Property RealIdentity() As IdentityEntity Implements IActor.RealIdentity
        Get
            Dim idt As IdentityEntity
            Dim id As Integer

            idt = m_RealIdentity

            If IsEmpty(idt) Then
                id = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_RealIdentityId), 0)

                If id = 0 Then
                    idt = New IdentityEntity(Me)
                    id = idt.Id
                    idt.Name = Name
                    SetPropertyValue(PROPERTIES_ENTITY_RealIdentityId, id)
                Else
                    idt = New IdentityEntity(id, Me)
                End If

                ' Cached, so later reads skip the lookup until InitializeEntityInternal or
                ' ProcessPropertiesInternal clear the field.
                m_RealIdentity = idt

            End If

            Return m_RealIdentity
        End Get
        Set(ByVal Value As IdentityEntity)
            Dim id As Object

            ' Nothing is rejected. Otherwise the object is cached and its Id written to
            ' RealIdentityId, which keeps the two in step.
            If Value Is Nothing Then
                Throw New ArgumentNullException
            End If

            id = Value.Id

            m_RealIdentity = Value
            SetPropertyValue(PROPERTIES_ENTITY_RealIdentityId, id)
        End Set
    End Property

    ''' <summary>
    ''' Provides the default identity of a manager.
    ''' The default identity is used of the system to provide
    ''' the default name and credentials for an user.
    ''' Note that the default identity can be set to the real
    ''' one.
    ''' </summary>
    Private m_DefaultIdentity As IdentityEntity
    ''' <summary>
    ''' Resolved like RealIdentity, except that with no stored id it reuses RealIdentity (creating
    ''' it if needed) and records that id. The two then compare equal in PreUpdateInternal and
    ''' FillLockListforUpdateInternal.
    ''' </summary>
    Public Property DefaultIdentity() As IdentityEntity Implements IActor.DefaultIdentity
        Get
            Dim idt As IdentityEntity
            Dim id As Integer

            idt = m_DefaultIdentity

            If IsEmpty(idt) Then
                id = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId), 0)

                If id = 0 Then
                    idt = RealIdentity
                    id = idt.Id
                    SetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId, id)
                Else
                    idt = New IdentityEntity(id, Me)
                End If

                m_DefaultIdentity = idt
            End If

            Return m_DefaultIdentity
        End Get
        Set(ByVal Value As IdentityEntity)
            Dim id As Object

            ' Same rules as the RealIdentity setter, but this one writes DefaultIdentityId.
            If Value Is Nothing Then
                Throw New ArgumentNullException
            End If

            id = Value.Id

            m_DefaultIdentity = Value

            SetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId, id)
        End Set
    End Property

#End Region

#Region "Initializations"
    ''' <summary>
    ''' Provides the primary key linked to a manager object.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            ' Tells the base class which entity type this class represents.
            Return GenericDBManager.EntityType.ManagerEntity
        End Get
    End Property

#End Region

#Region "Protected Properties"
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            ' The shared Managers property calls this same procedure, with no id parameter.
            Return "stp_WarehouseManagers_LoadById"
        End Get
    End Property

    ''' <summary>
    ''' Provides the name of the stored procedure used to set manager information.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WarehouseManagers_Set"
        End Get
    End Property

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Both constructors only forward to the matching GenericEntity constructor.
    ''' </summary>
    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' Creates a manager entity object based on an identifier and initializes this object.
    ''' </summary>
    ''' <param name="id">The identifier of the object to be created.</param>
    Public Sub New(ByVal id As Integer)
        MyBase.new(id)
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Clears stores and warehouses.
    ''' </summary>
    Public Sub ClearStoresAndWarehouses()
        ' Passes True as the second argument, whereas InitializeEntityInternal passes False for
        ' this key.
        ClearCollection(PROPERTIES_COLLECTION_StoresAndWarehouses, True)
    End Sub

#End Region
    Public Function LoadActor(ByVal actorId As Integer) As IActor Implements IActor.LoadActor
        ' Loads the given id into this same instance and returns it, so the caller gets this
        ' object rather than a new one.
        Load(actorId)
        Return Me
    End Function


    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' Cached collections and identities are dropped so each is loaded again for the new id; the
        ' identities only for this instance, so a manager being saved keeps the aliases added to it.
        ClearCollection(PROPERTIES_COLLECTION_Assets, True)
        ClearCollection(PROPERTIES_COLLECTION_CycleCountings, True)
        ClearCollection(PROPERTIES_COLLECTION_Services, True)

        ClearCollection(PROPERTIES_COLLECTION_Owners, True)
        ClearCollection(PROPERTIES_COLLECTION_StorageLocations, True)
        ClearCollection(PROPERTIES_COLLECTION_Warehouses, True)
        ClearCollection(PROPERTIES_COLLECTION_StoresAndWarehouses, False)
        ClearCollection(PROPERTIES_COLLECTION_Stores, True)

        ClearCollection(PROPERTIES_COLLECTION_Identities, False)

        ' With both fields cleared, the identity getters resolve again from the ids held in the
        ' entity's properties.
        m_RealIdentity = Nothing
        m_DefaultIdentity = Nothing

        ' This field is shared, so clearing it affects every instance; the next CurrentManager
        ' read takes item 0 of Managers again.
        _CurrentManager = Nothing

        ' The shared managers list and the counters are dropped as well, so both are read again on
        ' next access.
        ClearCollection(PROPERTIES_COLLECTION_Managers, True)
        ClearCollection(PROPERTIES_COLLECTION_Counters, True)

        Return True
    End Function

    Protected Overrides Function PreUpdateInternal() As Boolean
        Dim idt As IdentityEntity
        Dim defaultAndRealIdentitySame As Boolean
        ' Compared before either identity is saved, and reading both can create them. When the ids
        ' match, only one Update is issued.
        defaultAndRealIdentitySame = (RealIdentity.Id = DefaultIdentity.Id)
        idt = Me.RealIdentity
        idt.Update()
        ' Assigning back through the setter writes RealIdentityId from the identity's Id as it
        ' stands after Update.
        Me.RealIdentity = idt

        If Not defaultAndRealIdentitySame Then
            idt = Me.DefaultIdentity
            idt.Update()
            Me.DefaultIdentity = idt
        End If

        ' When the ids matched, idt is still the real identity, so the default becomes that same
        ' object and DefaultIdentityId gets its post-update Id. Otherwise this repeats the
        ' assignment just above.
        Me.DefaultIdentity = idt

        Return True
    End Function

    ''' <summary>
    ''' Implements the functions that must be executed after the entity have been updated.
    ''' Note that some reactions are delegated to subclasses.
    ''' </summary>

    Protected Overrides Function PostUpdateInternal() As Boolean
        ' Runs after the manager itself is updated. Only these six collections are saved, each
        ' with the procedure it was built with.
        UpdateCollection(PROPERTIES_COLLECTION_Warehouses)
        UpdateCollection(PROPERTIES_COLLECTION_Identities)
        UpdateCollection(PROPERTIES_COLLECTION_Assets)
        UpdateCollection(PROPERTIES_COLLECTION_CycleCountings)
        UpdateCollection(PROPERTIES_COLLECTION_Services)
        UpdateCollection(PROPERTIES_COLLECTION_Owners)

        Return True
    End Function


    ''' <summary>
    ''' Collects what the update must lock. That is this manager, the real identity, the default
    ''' identity only when it is distinct, the shared current manager, the group of all managers,
    ''' and the groups of the six collections PostUpdateInternal saves.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Dim objData As GenericEntity
        Dim colData As GenericEntityCollection
        Dim defaultAndRealIdentitySame As Boolean

        AddLockedDatum(lda, Me)

        defaultAndRealIdentitySame = (RealIdentity.Id = DefaultIdentity.Id)

        objData = RealIdentity
        AddLockedDatum(lda, objData)

        If Not defaultAndRealIdentitySame Then
            objData = DefaultIdentity
            AddLockedDatum(lda, objData)
        End If

        ' Read straight from the shared field, so it is Nothing when CurrentManager has not been
        ' read since the last reset.
        objData = _CurrentManager
        AddLockedDatum(lda, objData)

        ' Reads the Managers property, which runs its load procedure if nothing is cached.
        colData = Managers
        AddLockedGroupsDatum(lda, colData)

        ' These collections are taken from the cache only and are not loaded here.
        colData = GetCollection(PROPERTIES_COLLECTION_Warehouses)
        AddLockedGroupsDatum(lda, colData)

        colData = GetCollection(PROPERTIES_COLLECTION_Identities)
        AddLockedGroupsDatum(lda, colData)

        colData = GetCollection(PROPERTIES_COLLECTION_Assets)
        AddLockedGroupsDatum(lda, colData)

        colData = GetCollection(PROPERTIES_COLLECTION_CycleCountings)
        AddLockedGroupsDatum(lda, colData)

        colData = GetCollection(PROPERTIES_COLLECTION_Services)
        AddLockedGroupsDatum(lda, colData)

        colData = GetCollection(PROPERTIES_COLLECTION_Owners)
        AddLockedGroupsDatum(lda, colData)

        Return lda

    End Function
    ''' <summary>
    ''' Loads internally the entity.
    ''' </summary>
    Protected Overrides Sub ProcessPropertiesInternal(ByVal newProperties As Obtavo.Common.CommonDataSet)
        ' Runs when new properties are processed. The real identity and five collections are
        ' dropped so they follow the new data. m_DefaultIdentity and the other caches, such as
        ' Services and Stores, are left as they are.
        m_CurrentIdentityIndex = 0

        ' Bypass then get the real identity whose identifier can be retrieved
        ' for a new identity
        m_RealIdentity = Nothing

        ClearCollection(PROPERTIES_COLLECTION_Identities, True)

        ClearCollection(PROPERTIES_COLLECTION_Warehouses, True)

        ClearCollection(PROPERTIES_COLLECTION_Assets, True)
        ClearCollection(PROPERTIES_COLLECTION_CycleCountings, True)
        ClearCollection(PROPERTIES_COLLECTION_Owners, True)

        ' The shared current manager is cleared, but the Managers cache is not, so the next
        ' CurrentManager read takes item 0 of the cached list.
        _CurrentManager = Nothing

    End Sub
End Class
