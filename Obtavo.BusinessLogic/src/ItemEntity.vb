' Represents an inventory item: its plain fields live in the base class's property store under the
' keys below, and related entities and collections are built on demand from stored procedures run
' through the inherited Database manager. Single related objects are cached in private fields and
' collections in the base class's named collection store. InitializeEntityInternal drops all of
' these caches, so the next read reloads them for the current id. A save runs PreUpdateInternal
' first (a changed description is saved so its id lands on the item), then the item row, then
' PostUpdateInternal (ratios, the loose master carton ratio link, configurations), with
' FillLockListforUpdateInternal naming the same objects plus the category for locking.
Imports System.Globalization
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager

'''<summary>
''' Provides functionality to manipulate the item
'''</summary>
Public Class ItemEntity
    Inherits GenericOwnedEntity

#Region "Constants"

    ''' <summary>
    ''' Keys for single values in the base property store, read through GetPropertyValue and written
    ''' through SetPropertyValue. Id-valued keys hold only the related entity's id, and the typed
    ''' properties below turn that id back into an entity.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_CategoryId As String = "CategoryId"
    Protected Friend Const PROPERTIES_ENTITY_ManufacturerId As String = "ManufacturerId"
    Protected Friend Const PROPERTIES_ENTITY_ItemCreationDate As String = "ItemCreationDate"
    Protected Friend Const PROPERTIES_ENTITY_UpcNumber As String = "UpcNumber"
    Protected Friend Const PROPERTIES_ENTITY_ListPrice As String = "ListPrice"
    Protected Friend Const PROPERTIES_ENTITY_PicPath As String = "PicPath"
    Protected Friend Const PROPERTIES_ENTITY_Weight As String = "Weight"
    Protected Friend Const PROPERTIES_ENTITY_Height As String = "Height"
    Protected Friend Const PROPERTIES_ENTITY_Width As String = "Width"
    Protected Friend Const PROPERTIES_ENTITY_Depth As String = "Depth"
    Protected Friend Const PROPERTIES_ENTITY_EnteredBy As String = "EnteredBy"
    Protected Friend Const PROPERTIES_ENTITY_LengthUnitId As String = "LengthUnitId"
    Protected Friend Const PROPERTIES_ENTITY_WeightUnitId As String = "WeightUnitId"
    Protected Friend Const PROPERTIES_ENTITY_PackageTypeId As String = "PackageTypeId"
    Protected Friend Const PROPERTIES_ENTITY_CountryOfOriginId As String = "CountryOfOriginId"
    Protected Friend Const PROPERTIES_ENTITY_CountryAssembledId As String = "CountryAssembledId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultCultureId As String = "DefaultCultureId"
    Protected Friend Const PROPERTIES_ENTITY_IsSameAsRatioOne As String = "IsSameAsRatioOne"
    Protected Friend Const PROPERTIES_ENTITY_RatioOneId As String = "RatioOneId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultConfigurationId As String = "DefaultConfigurationId"
    Protected Friend Const PROPERTIES_ENTITY_GenericCurrencyId As String = "GenericCurrencyId"
    Protected Friend Const PROPERTIES_ENTITY_GenericSellPriceId As String = "GenericSellPriceId"
    Protected Friend Const PROPERTIES_ENTITY_GenericBuyPriceId As String = "GenericBuyPriceId"
    Protected Friend Const PROPERTIES_ENTITY_TotalItemSize As String = "TotalItemSize"
    ''' <summary>
    ''' The property name and the stored key differ here, so searches for the key string will not
    ''' find the property name.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_TotalItemSizeIsUserDefined As String = "TotalItemSizeIsCalculated"
    Protected Friend Const PROPERTIES_ENTITY_DescriptionId As String = "DescriptionId"

    ''' <summary>
    ''' Names of cached collections in the base collection store. Some callers pass them through
    ''' GetCollectionName first and others use them as they stand, so both forms reach the store.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_Ratios As String = "ItemEntity.MasterCartonRatios"
    Protected Friend Const PROPERTIES_COLLECTION_PostedWorkOrders As String = "ItemEntity.PostedWorkOrders"
    Protected Friend Const PROPERTIES_COLLECTION_Configurations As String = "ItemEntity.Configurations"
    Protected Friend Const PROPERTIES_COLLECTION_Activity As String = "ItemEntity.Activity"
    Protected Friend Const PROPERTIES_COLLECTION_PriceListRatios As String = "ItemEntity.PriceListRatios"
    Protected Friend Const PROPERTIES_COLLECTION_PriceLists As String = "ItemEntity.PriceLists"
    Protected Friend Const PROPERTIES_COLLECTION_BuyPriceLists As String = "ItemEntity.BuyPriceLists"
    Protected Friend Const PROPERTIES_COLLECTION_SellPriceLists As String = "ItemEntity.SellPriceLists"

#End Region

#Region "Fields"

    Private _DefaultConfiguration As ConfigurationEntity
    Private _PriceList As PriceListEntity

#End Region

#Region "Properties"
    ''' <summary>
    ''' Each dimension reads back as 0 when nothing is stored, so an item that was never measured
    ''' looks like one measured at zero.
    ''' </summary>
    Public Property Weight() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Weight), 0)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Weight, value)
        End Set
    End Property

    Public Property Height() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Height), 0)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Height, value)
        End Set
    End Property

    Public Property Width() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Width), 0)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Width, value)
        End Set
    End Property

    Public Property Depth() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Depth), 0)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Depth, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as its own value rather than derived from Height, Width and Depth in this class;
    ''' TotalItemSizeIsUserDefined records how it was set.
    ''' </summary>
    Public Property TotalItemSize() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_TotalItemSize), 0)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_TotalItemSize, value)
        End Set
    End Property

    ''' <summary>
    ''' Written as an integer through AsInteger and read back through AsBoolean, so the stored form
    ''' is numeric; a missing value reads as False.
    ''' </summary>
    Public Property TotalItemSizeIsUserDefined() As Boolean
        Get
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_TotalItemSizeIsUserDefined), False)
        End Get
        Set(ByVal value As Boolean)
            Dim val As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_TotalItemSizeIsUserDefined, val)
        End Set
    End Property

    ''' <summary>
    ''' A missing or zero category id resolves to the owner's built-in Uncategorized category, so
    ''' callers such as CategoryPath and PostUpdateInternal always get a category object. Otherwise
    ''' a new CategoryEntity is built for the stored id on every read, with nothing cached.
    ''' </summary>
    Public Property Category() As CategoryEntity
        Get
            Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_CategoryId), 0)
            Dim result As CategoryEntity = Nothing
            If id = 0 Then
                result = Owner.ItemCategories(CategoryEntity.BuiltinCategoryType.Uncategorized)
                SetPropertyValue(PROPERTIES_ENTITY_CategoryId, id)
            Else
                result = New CategoryEntity(id, Owner)
            End If
            Return result
        End Get
        Set(ByVal value As CategoryEntity)
            ' Assigning Nothing stores Nothing, which the getter later reads as 0 and so as
            ' Uncategorized.
            Dim id As Object = Nothing
            If Not value Is Nothing Then id = value.Id
            SetPropertyValue(PROPERTIES_ENTITY_CategoryId, id)
        End Set
    End Property

    Public ReadOnly Property CategoryPath() As String
        Get
            Return Me.Category.FullPath
        End Get
    End Property

    ''' <summary>
    ''' A new ManufacturerEntity is built on every read and Nothing is returned when no id is
    ''' stored, which is why ManufacturerName reads it with the null-conditional operator.
    ''' </summary>
    Public Property Manufacturer() As ManufacturerEntity
        Get
            Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ManufacturerId), 0)
            Dim result As ManufacturerEntity = Nothing
            If id <> 0 Then result = New ManufacturerEntity(id)
            Return result
        End Get
        Set(ByVal value As ManufacturerEntity)
            ' An unsaved manufacturer has no usable id, so both Nothing and a new entity store 0,
            ' which the getter reads back as no manufacturer.
            Dim id As Integer = 0
            If Not value Is Nothing AndAlso Not value.IsNew Then
                id = value.Id
            End If
            SetPropertyValue(PROPERTIES_ENTITY_ManufacturerId, id)
        End Set
    End Property

    Public Property ManufacturerName() As String
        Get
            Return Me.Manufacturer?.Name
        End Get
        Set(ByVal value As String)
            Me.Manufacturer.Name = value
        End Set
    End Property

    Public Property ItemCreationDate() As DateTime
        Get
            Return AsDate(GetPropertyValue(PROPERTIES_ENTITY_ItemCreationDate))
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(PROPERTIES_ENTITY_ItemCreationDate, value)
        End Set
    End Property

    ''' <summary>
    ''' Drops the time of day by formatting the creation date as a short date string and parsing it
    ''' back with CDate, both under the current culture.
    ''' </summary>
    Public ReadOnly Property EntryShortDate() As DateTime
        Get
            Return CDate(AsDate(GetPropertyValue(PROPERTIES_ENTITY_ItemCreationDate)).ToShortDateString)
        End Get
    End Property

    Public Property UpcNumber() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_UpcNumber))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_UpcNumber, value)
        End Set
    End Property

    ''' <summary>
    ''' Cache for Creator. It is filled from the EnteredBy id on the first read and kept until
    ''' InitializeEntityInternal clears it.
    ''' </summary>
    Private _Creator As UserEntity
    Public Property Creator() As UserEntity
        Get
            Dim theResult As UserEntity = _Creator
            If IsEmpty(theResult) Then
                ' With no EnteredBy value the id is 0, and the cache then holds a UserEntity built
                ' for id 0.
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_EnteredBy), 0)
                theResult = New UserEntity(id)
                _Creator = theResult
            End If
            Return theResult
        End Get
        Set(ByVal value As UserEntity)
            ' The setter updates the cache and the stored id together, so later reads return this
            ' same instance.
            _Creator = value
            SetPropertyValue(PROPERTIES_ENTITY_EnteredBy, value.Id)
        End Set
    End Property

    Public Property PackageType() As PackageTypeEntity
        Get
            ' When no package type id is stored, the owner's default package type id is used. The
            ' entity itself is built against OwnerEntity.CurrentOwner, which need not be the same
            ' object as this item's Owner.
            Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_PackageTypeId), Owner.DefaultPackageType.Id)
            Return New PackageTypeEntity(id, OwnerEntity.CurrentOwner)
        End Get
        Set(ByVal value As PackageTypeEntity)
            If value Is Nothing Then
                SetPropertyValue(PROPERTIES_ENTITY_PackageTypeId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_PackageTypeId, value.Id)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Goes through the PackageType getter, so an item with no stored id shows the owner's default
    ''' package type name.
    ''' </summary>
    Public ReadOnly Property PackageTypeName() As String
        Get
            Dim thePackageType As PackageTypeEntity = Me.PackageType
            Dim result As String = String.Empty
            If Not thePackageType Is Nothing Then result = thePackageType.Name
            Return result
        End Get
    End Property

    Public Property LengthUnit() As LengthUnitEntity
        Get
            ' Same fallback as PackageType: the owner's default length unit id is used when the
            ' item stores none.
            Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_LengthUnitId), Owner.DefaultLengthUnit.Id)
            Return New LengthUnitEntity(id, OwnerEntity.CurrentOwner)
        End Get
        Set(ByVal value As LengthUnitEntity)
            If value Is Nothing Then
                SetPropertyValue(PROPERTIES_ENTITY_LengthUnitId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_LengthUnitId, value.Id)
            End If
        End Set
    End Property

    Public Property WeightUnit() As WeightUnitEntity
        Get
            ' Same fallback as PackageType: the owner's default weight unit id is used when the
            ' item stores none.
            Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_WeightUnitId), Owner.DefaultWeightUnit.Id)
            Return New WeightUnitEntity(id, OwnerEntity.CurrentOwner)
        End Get
        Set(ByVal value As WeightUnitEntity)
            If value Is Nothing Then
                SetPropertyValue(PROPERTIES_ENTITY_WeightUnitId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_WeightUnitId, value.Id)
            End If
        End Set
    End Property

    Public Property ListPrice() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_ListPrice), 0)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_ListPrice, value)
        End Set
    End Property

    Public Property PicPath() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_PicPath))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_PicPath, value)
        End Set
    End Property

    ''' <summary>
    ''' Cached country objects. When no id is stored, the getter caches a CountryEntity built for id
    ''' 0 rather than Nothing.
    ''' </summary>
    Private _CountryAssembled As CountryEntity
    Public Property CountryAssembled() As CountryEntity
        Get
            If IsEmpty(_CountryAssembled) Then
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_CountryAssembledId), 0)
                Dim theresult As New CountryEntity(id)
                _CountryAssembled = theresult
            End If
            Return _CountryAssembled
        End Get
        Set(ByVal value As CountryEntity)
            _CountryAssembled = value
            ' The id to store is taken through DataAwareManager, and the cache keeps the passed
            ' object as it is.
            Dim id As Object = DataAwareManager.ExtractIdForProperty(value)
            SetPropertyValue(PROPERTIES_ENTITY_CountryAssembledId, id)
        End Set
    End Property

    Private _CountryOfOrigin As CountryEntity
    Public Property CountryOfOrigin() As CountryEntity
        Get
            If IsEmpty(_CountryOfOrigin) Then
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_CountryOfOriginId), 0)
                Dim theresult As New CountryEntity(id)
                _CountryOfOrigin = theresult
            End If
            Return _CountryOfOrigin
        End Get
        Set(ByVal value As CountryEntity)
            _CountryOfOrigin = value
            Dim id As Object = DataAwareManager.ExtractIdForProperty(value)
            SetPropertyValue(PROPERTIES_ENTITY_CountryOfOriginId, id)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the country caches, an id of 0 leaves the cache empty and returns Nothing, so each
    ''' later read checks the stored id again.
    ''' </summary>
    Private _ItemDescription As DescriptionEntity
    Public Property ItemDescription() As DescriptionEntity
        Get
            If IsEmpty(_ItemDescription) Then
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DescriptionId), 0)
                If id <> 0 Then _ItemDescription = New DescriptionEntity(id)
            End If
            Return _ItemDescription
        End Get
        Set(ByVal value As DescriptionEntity)
            _ItemDescription = value
            Dim id As Object = DataAwareManager.ExtractIdForProperty(value)
            SetPropertyValue(PROPERTIES_ENTITY_DescriptionId, id)
        End Set
    End Property

    ''' <summary>
    ''' Currency and price caches follow one pattern: build from the stored id (0 when missing) on
    ''' the first read. The setters store Nothing when IsEmpty holds for the value and its Id
    ''' otherwise.
    ''' </summary>
    Private _GenericCurrency As CurrencyEntity
    Public Property GenericCurrency() As CurrencyEntity
        Get
            If IsEmpty(_GenericCurrency) Then
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_GenericCurrencyId), 0)
                Dim theresult As New CurrencyEntity(id)
                _GenericCurrency = theresult
            End If
            Return _GenericCurrency
        End Get
        Set(ByVal value As CurrencyEntity)
            _GenericCurrency = value
            If IsEmpty(value) Then
                SetPropertyValue(PROPERTIES_ENTITY_GenericCurrencyId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_GenericCurrencyId, value.Id)
            End If
        End Set
    End Property

    Private _GenericBuyPrice As PriceEntity
    Public Property GenericBuyPrice() As PriceEntity
        Get
            If IsEmpty(_GenericBuyPrice) Then
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_GenericBuyPriceId), 0)
                Dim theResult As New PriceEntity(id)
                _GenericBuyPrice = theResult
            End If
            Return _GenericBuyPrice
        End Get
        Set(ByVal value As PriceEntity)
            _GenericBuyPrice = value
            If IsEmpty(value) Then
                SetPropertyValue(PROPERTIES_ENTITY_GenericBuyPriceId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_GenericBuyPriceId, value.Id)
            End If
        End Set
    End Property

    Private _GenericSellPrice As PriceEntity
    Public Property GenericSellPrice() As PriceEntity
        Get
            If IsEmpty(_GenericSellPrice) Then
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_GenericSellPriceId), 0)
                Dim theResult As New PriceEntity(id)
                _GenericSellPrice = theResult
            End If
            Return _GenericSellPrice
        End Get
        Set(ByVal value As PriceEntity)
            _GenericSellPrice = value
            If IsEmpty(value) Then
                SetPropertyValue(PROPERTIES_ENTITY_GenericSellPriceId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_GenericSellPriceId, value.Id)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain integer id with no entity wrapper or cache.
    ''' </summary>
    Public Property RatioOneId() As Integer
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_RatioOneId))
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_RatioOneId, value)
        End Set
    End Property
    ''' <summary>
    ''' Reads as True when no value is stored, so items default to matching ratio one; like
    ''' TotalItemSizeIsUserDefined, it is written as an integer.
    ''' </summary>
    Public Property IsSameAsRatioOne() As Boolean
        Get
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_IsSameAsRatioOne), True)
        End Get
        Set(ByVal value As Boolean)
            Dim val As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_IsSameAsRatioOne, val)
        End Set
    End Property

    ''' <summary>
    ''' Not cached: every read runs the stored procedure again and builds a new collection. The
    ''' procedure is filtered by both item and owner, and the result is requested in the Completed
    ''' state.
    ''' </summary>
    Public ReadOnly Property RootLocations() As LocationEntityCollection
        Get
            With Database
                .CreateCommand("stp_InventoryItems_GetRootLocations")
                .AddParameter("ItemId", Me.Id)
                .AddParameter("OwnerId", Me.Owner.Id)
                Dim ds As CommonDataSet = .ExecuteDataSet(ExecuteState.Completed)
                ' Group guids are read from the command just executed and passed to the collection
                ' with the data set.
                Dim groupGuids As String = .RetrieveGroupGuids(0)
                Return New LocationEntityCollection(Me, ds, Nothing, Nothing, Nothing, Nothing, Nothing, groupGuids, Nothing)
            End With
        End Get
    End Property

    ''' <summary>
    ''' Loaded once per collection name and then served from the collection store until
    ''' ClearMasterCartonRatios or InitializeEntityInternal removes it. The collection also receives
    ''' a set procedure name and its parameter names besides the fetched data.
    ''' </summary>
    Public ReadOnly Property MasterCartonRatios() As RatioEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_Ratios)
            Dim theResult As GenericEntityCollection = GetCollection(collectionName)
            If IsEmpty(theResult) Then
                With Database
                    .CreateCommand("stp_InventoryItems_GetMasterCartonRatio")
                    .AddParameter("TargetEntity", Me.Id)
                    Dim ds As CommonDataSet = .ExecuteDataSet()
                    Dim groupGuids As String = .RetrieveGroupGuids(0)
                    theResult = New RatioEntityCollection(Me, ds, Nothing, Me.Owner, "stp_InventoryItems_SetMasterCartonRatio", "EntityId", "AddIds", "DeleteIds", groupGuids)
                    SetCollection(collectionName, theResult)
                End With
            End If
            Return theResult
        End Get
    End Property

    ''' <summary>
    ''' Not cached: each read fetches this item's work order entries again.
    ''' </summary>
    Public ReadOnly Property ItemEntities() As WorkOrderEntryEntityCollection
        Get
            With Database
                .CreateCommand("stp_InventoryItems_GetEntries")
                .AddParameter("Id", Me.Id)
                Dim ds As CommonDataSet = .ExecuteDataSet()
                Dim groupGuids As String = .RetrieveGroupGuids(0)
                Return New WorkOrderEntryEntityCollection(Me, ds, Nothing, Me.Owner, Nothing, Nothing, Nothing, Nothing, groupGuids)
            End With
        End Get
    End Property

    ''' <summary>
    ''' Same query shape as RootLocations, but without the Completed state argument and with one
    ''' fewer constructor argument, so each read returns a fresh collection.
    ''' </summary>
    Public ReadOnly Property Locations() As LocationEntityCollection
        Get
            With Database
                .CreateCommand("stp_InventoryItems_GetLocations")
                .AddParameter("ItemId", Me.Id)
                .AddParameter("OwnerId", Me.Owner.Id)
                Dim ds As CommonDataSet = .ExecuteDataSet()
                Dim groupGuids As String = .RetrieveGroupGuids(0)
                Return New LocationEntityCollection(Me, ds, Nothing, Nothing, Nothing, Nothing, Nothing, groupGuids)
            End With
        End Get
    End Property

    ''' <summary>
    ''' Cached like MasterCartonRatios. Because it is a property despite its name, a second read
    ''' returns the cached collection, not newly posted work orders, until InitializeEntityInternal
    ''' clears it.
    ''' </summary>
    Public ReadOnly Property GetPostedWorkOrders() As WorkOrderEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_PostedWorkOrders)
            Dim theResult As GenericEntityCollection = GetCollection(collectionName)
            If IsEmpty(theResult) Then
                With Database
                    .CreateCommand("stp_InventoryItems_GetPostedWorkOrders")
                    .AddParameter("Id", Me.Id)
                    Dim ds As CommonDataSet = .ExecuteDataSet()
                    Dim groupGuids As String = .RetrieveGroupGuids(0)
                    theResult = New WorkOrderEntityCollection(Me, ds, Nothing, Me.Owner, Nothing, Nothing, Nothing, Nothing, groupGuids)
                    SetCollection(collectionName, theResult)
                End With
            End If
            Return theResult
        End Get
    End Property

    ''' <summary>
    ''' For an item not yet saved there is nothing to query, so the collection is built with a
    ''' Nothing data set and guids. New items therefore get an empty collection that can still be
    ''' filled and saved later.
    ''' </summary>
    Public ReadOnly Property Configurations() As ConfigurationEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_Configurations)
            Dim theResult As GenericEntityCollection = GetCollection(collectionName)
            If IsEmpty(theResult) Then
                Dim ds As CommonDataSet = Nothing
                Dim groupGuids As String = Nothing
                If Not Me.IsNew Then
                    With Database
                        .CreateCommand("stp_InventoryItem_GetConfiguration")
                        .AddParameter("ItemId", Me.Id)
                        ' The Initial state is requested here, unlike the Completed state used by
                        ' RootLocations and GetItemActivity.
                        ds = .ExecuteDataSet(ExecuteState.Initial)
                        groupGuids = .RetrieveGroupGuids(0)
                    End With
                End If
                theResult = New ConfigurationEntityCollection(Me, ds, Nothing, "stp_InventoryItem_SetConfiguration", "EntityId", "AddIds", "DeleteIds", groupGuids)
                SetCollection(collectionName, theResult)
            End If
            Return theResult
        End Get
    End Property

    ''' <summary>
    ''' A missing culture id is read as the name en-US. If CultureEntity.CreateCulture yields an
    ''' empty result, the current culture is returned instead.
    ''' </summary>
    Public Property DefaultCulture() As CultureInfo
        Get
            Dim result As CultureInfo = CultureEntity.CreateCulture(AsString(GetPropertyValue(PROPERTIES_ENTITY_DefaultCultureId), "en-US"))
            If IsEmpty(result) Then
                result = CultureEntity.CurrentCulture
            End If
            Return result
        End Get
        Set(ByVal value As CultureInfo)
            ' Only the culture name is stored, and Nothing clears it, so the next read falls back
            ' to en-US.
            Dim name As String = Nothing
            If value IsNot Nothing Then name = value.Name
            SetPropertyValue(PROPERTIES_ENTITY_DefaultCultureId, name)
        End Set
    End Property

    ''' <summary>
    ''' Scans MasterCartonRatios in order and stops at the first ratio marked IsDefault. For
    ''' example, with ratios A (not default), B (default) and C (default), index 0 is skipped, B is
    ''' taken at index 1, and the loop ends before C. It returns Nothing when no ratio is default or
    ''' the collection is empty.
    ''' </summary>
    Public ReadOnly Property DefaultRatio() As RatioEntity
        Get
            Dim theResult As RatioEntity = Nothing

            ' Reading MasterCartonRatios may load it from the database on first use.
            Dim ratios As RatioEntityCollection = MasterCartonRatios
            Dim index As Integer = 0
            While theResult Is Nothing AndAlso index < ratios.Count
                Dim ratio As RatioEntity = ratios(index)
                If ratio.IsDefault Then
                    theResult = ratio
                End If
                index += 1
            End While
            Return theResult
        End Get
    End Property

    ''' <summary>
    ''' The loose ratio is fetched by its id with a scalar query and then fully loaded. It stays
    ''' cached until InitializeEntityInternal clears it or a value is assigned.
    ''' </summary>
    Private _LooseMasterCartonRatio As RatioEntity
    Public Property LooseMasterCartonRatio() As RatioEntity
        Get
            If IsEmpty(_LooseMasterCartonRatio) Then
                With Database
                    .CreateCommand("stp_InventoryItems_GetLooseMasterCartonRatio")
                    .AddParameter("Id", Me.Id)
                    Dim ratioId As Integer = CInt(.ExecuteScalar())
                    _LooseMasterCartonRatio = New RatioEntity(Owner)
                    ' Loading with CompletelyLoaded fetches the whole ratio at once, not a partial
                    ' record.
                    _LooseMasterCartonRatio.Load(ratioId, DataAwareManager.LoadState.CompletelyLoaded)
                End With
            End If
            Return _LooseMasterCartonRatio
        End Get
        Set(ByVal value As RatioEntity)
            _LooseMasterCartonRatio = value
        End Set
    End Property

    ''' <summary>
    ''' Buy and sell lists come from the same procedure with type 1 and 2 respectively. Each is
    ''' cached under its own collection name, so reading one does not load the other.
    ''' </summary>
    Public ReadOnly Property BuyPriceLists() As PriceEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_BuyPriceLists)
            Dim theResult As GenericEntityCollection = GetCollection(collectionName)
            If IsEmpty(theResult) Then
                theResult = GetPriceLists(1)
                SetCollection(collectionName, theResult)
            End If
            Return theResult
        End Get
    End Property

    Public ReadOnly Property SellPriceLists() As PriceEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_SellPriceLists)
            Dim theResult As GenericEntityCollection = GetCollection(collectionName)
            If IsEmpty(theResult) Then
                theResult = GetPriceLists(2)
                SetCollection(collectionName, theResult)
            End If
            Return theResult
        End Get
    End Property

#End Region

#Region "Required Members of the Base Class"
    ''' <summary>
    ''' These overrides give the base class the entity type and the load and update procedure names
    ''' it runs for this item.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.ItemEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_InventoryItems_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_InventoryItems_Set"
        End Get
    End Property

    ''' <summary>
    ''' The constructors forward to the base class. The overloads with an id target an existing
    ''' item, and those with an owner fix the owner used by Owner.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal currentOwner As OwnerEntity)
        MyBase.New(currentOwner)
    End Sub

    Public Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
        MyBase.New(id, currentOwner)
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Sums this item's quantity across entries in the date range for this owner, counting only
    ''' entries with Active status, optionally narrowed by locationId. Only the first row of the
    ''' result is read, and 0 is returned when its TotalItemQuantity value is empty.
    ''' </summary>
    Public Function GetCurrentTotalQuantity(ByVal startDate As DateTime, ByVal endDate As DateTime, ByVal locationId As String) As Integer
        With Database
            .CreateCommand("stp_InventoryItems_GetQuantityFromEntries")
            .AddParameter("ItemId", Me.Id)
            .AddParameter("OwnerId", Me.Owner.Id)
            .AddParameter("StartDate", startDate)
            .AddParameter("EndDate", endDate)
            .AddParameter(PROPERTIES_COMMON_Status, StatusType.SystemStatus.Active)
            .AddParameter("LocationId", locationId)
            Dim datatable As DataTable = .ExecuteDataTable()
            If Not IsEmpty(datatable.Rows(0).Item("TotalItemQuantity")) Then
                Return CInt(datatable.Rows(0).Item("TotalItemQuantity"))
            End If
        End With
        Return 0
    End Function

    ''' <summary>
    ''' Returns all Activity for a given Item between two dates
    ''' </summary>
    ''' <param name="startDate"></param>
    ''' <param name="endDate"></param>
    ''' <param name="locationId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetItemActivity(ByVal startDate As DateTime, ByVal endDate As DateTime, ByVal locationId As String) As WorkOrderEntryEntityCollection
        ' Runs the activity query on every call and also stores the result in the collection store
        ' under the Activity name, replacing any earlier result. That name is used as it stands,
        ' without GetCollectionName.
        With Database
            .CreateCommand("stp_Activity_GetItemActivity")
            .AddParameter("ItemId", Me.Id)
            .AddParameter("OwnerId", Me.Owner.Id)
            .AddParameter("StartDate", startDate)
            .AddParameter("EndDate", endDate)
            .AddParameter("LocationId", locationId)
            Dim ds As CommonDataSet = .ExecuteDataSet(ExecuteState.Completed)
            Dim groupGuids As String = .RetrieveGroupGuids(0)
            Dim theResult As New WorkOrderEntryEntityCollection(Me, ds, Nothing, Me.Owner, Nothing, Nothing, Nothing, Nothing, groupGuids)
            SetCollection(PROPERTIES_COLLECTION_Activity, theResult)
            Return theResult
        End With
    End Function

    ''' <summary>
    ''' Returns a CommonDataSet containing all activity on a particular item
    ''' </summary>
    ''' <param name="StartDate"></param>
    ''' <param name="EndDate"></param>
    ''' <param name="LocationId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetItemActivityDataSet(ByVal StartDate As DateTime, ByVal EndDate As DateTime, ByVal LocationId As String) As CommonDataSet
        ' Same query and parameters as GetItemActivity, but the raw data set is returned in the
        ' Initial state, and nothing is wrapped or cached.
        With Database
            .CreateCommand("stp_Activity_GetItemActivity")
            .AddParameter("ItemId", Me.Id)
            .AddParameter("OwnerId", Me.Owner.Id)
            .AddParameter("StartDate", StartDate)
            .AddParameter("EndDate", EndDate)
            .AddParameter("LocationId", LocationId)
            Return .ExecuteDataSet(ExecuteState.Initial)
        End With
    End Function

    ''' <summary>
    ''' Shared, so it needs no item instance. It opens its own database manager with the current
    ''' user's name and password instead of an entity's Database, and runs the repair for the whole
    ''' owner.
    ''' </summary>
    Public Shared Sub RepairInventory(ByVal owner As OwnerEntity)
        Dim user As UserEntity = UserEntity.CurrentUser
        With GenericDBManager.CreateDBManager(user.Name, user.Password)
            .CreateCommand("stp_Inventory_Repair")
            .AddParameter("OwnerId", owner.Id)
            .ExecuteNonQuery()
        End With
    End Sub

    ''' <summary>
    ''' Clears the list of Configurations assigned to this Entity.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearConfigurations()
        ' Passing True clears the collection for every instance, as InitializeEntityInternal does;
        ' the next Configurations read then reloads from the database.
        ClearCollection(PROPERTIES_COLLECTION_Configurations, True)
    End Sub

    ''' <summary>
    ''' Clears the list of RatioEntities which are stored in this Entity.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearMasterCartonRatios()
        ' Unlike InitializeEntityInternal, which clears ratios only for this instance, this passes
        ' True.
        ClearCollection(PROPERTIES_COLLECTION_Ratios, True)
    End Sub
#End Region

#Region "Required Methods of the Base Class"

    ''' <summary>
    ''' Returning True lets initialization continue in the base class.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' Drops the cached collections and lazy objects so the next read loads them for the
        ' new id. The configurations are cleared for every instance, the others for this one.
        ClearCollection(PROPERTIES_COLLECTION_Ratios, False)
        ClearCollection(PROPERTIES_COLLECTION_Configurations, True)
        ClearCollection(PROPERTIES_COLLECTION_PostedWorkOrders, False)
        ClearCollection(PROPERTIES_COLLECTION_BuyPriceLists, False)
        ClearCollection(PROPERTIES_COLLECTION_SellPriceLists, False)
        ' The single-object caches are reset here as well, so lazy getters such as Creator or
        ' CountryOfOrigin rebuild from the newly loaded ids.
        _DefaultConfiguration = Nothing
        _GenericBuyPrice = Nothing
        _GenericCurrency = Nothing
        _GenericSellPrice = Nothing
        _Creator = Nothing
        _CountryAssembled = Nothing
        _CountryOfOrigin = Nothing
        _ItemDescription = Nothing
        _LooseMasterCartonRatio = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Runs before the item row is written. A modified description is saved first, so a newly
    ''' created description has an id when the item refers to it.
    ''' </summary>
    Protected Overrides Function PreUpdateInternal() As Boolean
        If Not IsNull(_ItemDescription) Then
            If _ItemDescription.IsModified Then
                _ItemDescription.Update()
                ' Assigning through the property setter copies the description's id, which may be
                ' new, into DescriptionId, so the item row saved next points at it.
                Me.ItemDescription = _ItemDescription
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs after the item row is saved, so the item's Id is available for the link procedures
    ''' below.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim db As GenericDBManager = Database
        ' Saves pending ratio changes held in the cached collection.
        UpdateCollection(PROPERTIES_COLLECTION_Ratios)
        Dim theRatio As GenericEntity = _LooseMasterCartonRatio
        If Not IsEmpty(theRatio) Then
            ' The ratio is saved first so that it has an id, then linked to the item with SourceId
            ' set to the item and TargetId set to the ratio. Swapping these steps could link a
            ' ratio that has no id yet.
            theRatio.Update(False)
            db.CreateCommand("stp_InventoryItems_SetLooseMasterCartonRatio")
            db.AddParameter("SourceId", Id)
            db.AddParameter("TargetId", theRatio.Id)
            db.ExecuteScalar()
        End If
        UpdateCollection(PROPERTIES_COLLECTION_Configurations)
        ' Reloads the category from the database so it shows the state after this save; the
        ' category is also locked and marked modified in FillLockListforUpdateInternal.
        Me.Category.Load(Category.Id, True)
        Return True
    End Function


    ''' <summary>
    ''' Lists everything the save in PostUpdateInternal may touch: the item, ratio groups, the loose
    ''' ratio, configuration groups and the category. Only collections already in the store are
    ''' added, so unloaded ones are not fetched here.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Dim theCollection As GenericEntityCollection = GetCollection(PROPERTIES_COLLECTION_Ratios)
        AddLockedGroupsDatum(lda, theCollection)
        Dim aRatio As GenericEntity = _LooseMasterCartonRatio
        AddLockedDatum(lda, aRatio)

        theCollection = GetCollection(PROPERTIES_COLLECTION_Configurations)
        AddLockedGroupsDatum(lda, theCollection)
        ' The variable is reused for the category. Marking the category modified before adding it
        ' puts it among the locked data together with the item.
        aRatio = Me.Category
        aRatio.MarkModified(True)
        AddLockedDatum(lda, aRatio)

        Return lda
    End Function

    ''' <summary>
    ''' Supplies the item's own OwnerId for the uniqueness check; every other parameter is resolved
    ''' by the base class.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return Me.OwnerId
        End Select
        Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
    End Function

    ''' <summary>
    ''' Copies the ratio and configuration collections into the new entity with the current manager
    ''' and this item's owner. Reading MasterCartonRatios and Configurations here may load them from
    ''' the database first, and for a new item Configurations is the empty collection.
    ''' </summary>
    Protected Overrides Function CloneInternal(ByVal newEntity As GenericEntity) As GenericEntity
        Dim theOwner As OwnerEntity = Me.Owner
        Dim theManager As ManagerEntity = ManagerEntity.CurrentManager
        Dim theItemEntity As ItemEntity = DirectCast(newEntity, ItemEntity)
        Dim theSourceCollection As GenericEntityCollection = Me.MasterCartonRatios
        Dim theDestinationCollection As GenericEntityCollection
        If Not IsEmpty(theSourceCollection) Then
            theDestinationCollection = theSourceCollection.Clone(theManager, theOwner, Nothing)
            theItemEntity.SetCollection(PROPERTIES_COLLECTION_Ratios, theDestinationCollection)
        End If

        theSourceCollection = Me.Configurations
        If Not IsEmpty(theSourceCollection) Then
            theDestinationCollection = theSourceCollection.Clone(theManager, theOwner, Nothing)
            theItemEntity.SetCollection(PROPERTIES_COLLECTION_Configurations, theDestinationCollection)
        End If

        Return theItemEntity
    End Function

    ''' <summary>
    ''' No item-specific work is done on rollback or commit; returning True reports success to the
    ''' base class.
    ''' </summary>
    Protected Overrides Function RollbackTransactionInternal(ByVal transactionEntity As GenericEntity) As Boolean
        Return True
    End Function

    Protected Overrides Function CommitTransactionInternal(ByVal transactionEntity As GenericEntity, ByVal lockedData As LockedDataArrays) As Boolean
        Return True
    End Function
#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Not cached itself: BuyPriceLists and SellPriceLists store its result. The type argument is
    ''' passed to the procedure unchanged.
    ''' </summary>
    Private Function GetPriceLists(ByVal priceListType As Integer) As PriceEntityCollection
        With Database
            .CreateCommand("stp_InventoryItems_GetPriceLists")
            .AddParameter("Id", Me.Id)
            .AddParameter("PriceListType", priceListType)
            Dim ds As CommonDataSet = .ExecuteDataSet()
            Dim groupGuids As String = .RetrieveGroupGuids(0)
            Return New PriceEntityCollection(Me, ds, Nothing, Me.Owner, Nothing, Nothing, Nothing, Nothing, groupGuids)
        End With
    End Function

#End Region


End Class
