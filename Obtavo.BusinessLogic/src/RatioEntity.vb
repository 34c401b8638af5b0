' Holds a master carton ratio for an inventory item: how many units go in a package, plus the
' package type, dimensions, weight, units of measure and prices. Most values sit in the inherited
' property bag under the string keys declared below, and are read back through As* converters with
' fallback values. Related entities are rebuilt from their stored ids on each read. The item and
' the buy and sell price records are fetched lazily through stored procedures and cached in
' fields, which InitializeEntityInternal clears. The overrides give the base class its entity
' type, procedure names, lock list, uniqueness rules and a default description.
Option Explicit On 

Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class RatioEntity
    Inherits GenericOwnedEntity

    'Start of constant definitions -----------------------------------------------------------------
    Public Const CONVERT_InchesPerFoot As Integer = 1728

    Protected Const PROPERTIES_MasterCartonRatio As String = "MasterCartonRatio"
    Protected Const PROPERTIES_ENTITY_Ratio As String = "Ratio"
    Protected Const PROPERTIES_ENTITY_Width As String = "Width"
    Protected Const PROPERTIES_ENTITY_Height As String = "Height"
    Protected Const PROPERTIES_ENTITY_Depth As String = "Depth"
    Protected Const PROPERTIES_ENTITY_Weight As String = "Weight"
    Protected Const PROPERTIES_ENTITY_IsDefault As String = "IsDefault"
    Protected Const PROPERTIES_ENTITY_Price As String = "Price"
    Protected Const PROPERTIES_ENTITY_MasterCartonRatioTypeId As String = "MasterCartonRatioTypeId"
    Protected Const PROPERTIES_ENTITY_PackageTypeId As String = "PackageTypeId"
    Protected Const PROPERTIES_ENTITY_LengthUnitId As String = "LengthUnitId"
    Protected Const PROPERTIES_ENTITY_WeightUnitId As String = "WeightUnitId"
    ''' <summary>
    ''' The stored key is the text TotalCartonSizeIsCalculated, so TotalCartonSizeIsUserDefined
    ''' reads and writes the value under that key.
    ''' </summary>
    Protected Const PROPERTIES_ENTITY_TotalCartonSizeIsUserDefined As String = "TotalCartonSizeIsCalculated"
    Protected Const PROPERTIES_ENTITY_TotalCartonSize As String = "TotalCartonSize"
    Protected Const PROPERTIES_ENTITY_ItemId As String = "ItemId"
    Protected Const PROPERTIES_ENTITY_PriceListId As String = "PriceListId"
    'End of constant definitions -------------------------------------------------------------------

    'Start of category definitions -----------------------------------------------------------------

    'End of category definitions -------------------------------------------------------------------

    'Start of variable definitions -----------------------------------------------------------------
    Private _PriceRatio As PriceEntity
    ''' <summary>
    ''' These edit-time values and Condition live only in these fields, not in the property bag, so
    ''' GetPropertyValue and SetPropertyValue never see them.
    ''' </summary>
    Private _PriceForEdit As Decimal
    Private _CurrencyForEdit As Integer
    ''' <summary>
    ''' Filled lazily by InventoryItem from ItemId, or assigned directly through its setter.
    ''' </summary>
    Private _InventoryItem As ItemEntity
    Private _PriceList As PriceListEntity

    Private _Condition As Boolean
    'End of variable definitions -------------------------------------------------------------------

    'Start of property definitions -----------------------------------------------------------------
    Public Property Ratio() As Integer
        Get
            ' Reading an empty ratio writes 1 into the property bag before returning it, so a
            ' fresh entity reports 1 and now holds that value.
            If IsEmpty(GetPropertyValue(PROPERTIES_ENTITY_Ratio)) Then
                SetPropertyValue(PROPERTIES_ENTITY_Ratio, 1)
            End If
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Ratio), 0)
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_Ratio, value)
        End Set
    End Property

    Public Property Width() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Width), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Width, Value)
        End Set
    End Property

    Public Property Height() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Height), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Height, Value)
        End Set
    End Property

    Public Property Depth() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Depth), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Depth, Value)
        End Set
    End Property

    Public Property Weight() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Weight), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Weight, Value)
        End Set
    End Property

    Public Property IsDefault() As Boolean
        Get
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_IsDefault))
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(PROPERTIES_ENTITY_IsDefault, Value)
        End Set
    End Property

    Public Property Price() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Price), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Price, Value)
        End Set
    End Property

    Public Property Type() As MasterCartonRatioType
        Get
            Dim TypeId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_MasterCartonRatioTypeId), 0)
            ' Only an explicit -1 yields Nothing. A missing id falls back to 0 in AsInteger, so it
            ' yields a MasterCartonRatioType built with id 0.
            Return If(TypeId = -1, Nothing, New MasterCartonRatioType(TypeId))
        End Get
        Set(ByVal value As MasterCartonRatioType)
            If IsNothing(value) Then
                ' Clearing the type stores the Permanent type id instead of an empty value.
                SetPropertyValue(PROPERTIES_ENTITY_MasterCartonRatioTypeId, MasterCartonRatioType.RatioTypes.Permanent)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_MasterCartonRatioTypeId, value.Id)
            End If
        End Set
    End Property

    Public ReadOnly Property PackageTypeName() As String
        Get
            ' Each read builds a new PackageTypeEntity through PackageType, so this name always
            ' reflects the currently stored id.
            Return PackageType.Name
        End Get
    End Property

    Public Property PackageType() As PackageTypeEntity
        Get
            Dim intPackageTypeId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_PackageTypeId), 0)
            ' A missing or zero id falls back to the owner's default package type. The entity is
            ' then built against OwnerEntity.CurrentOwner rather than this record's Owner.
            If intPackageTypeId = 0 Then
                intPackageTypeId = Owner.DefaultPackageType.Id
            End If
            Return New PackageTypeEntity(intPackageTypeId, OwnerEntity.CurrentOwner)
        End Get
        Set(ByVal value As PackageTypeEntity)
            If IsNothing(value) Then
                ' A Nothing assignment stores the default package type id, so the property bag
                ' never receives an empty package type.
                value = Owner.DefaultPackageType
            End If
            SetPropertyValue(PROPERTIES_ENTITY_PackageTypeId, value.Id)
        End Set
    End Property

    Public Property LengthUnit() As LengthUnitEntity
        Get
            Dim intLengthUnitId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_LengthUnitId), 0)
            ' As with Type, only -1 gives Nothing. A missing id becomes 0, and a LengthUnitEntity
            ' is built with that id.
            Return If(intLengthUnitId = -1, Nothing, New LengthUnitEntity(intLengthUnitId, OwnerEntity.CurrentOwner))
        End Get
        Set(ByVal value As LengthUnitEntity)
            If IsNothing(value) Then
                ' Clearing stores Nothing, which the getter later reads through AsInteger as 0
                ' rather than -1.
                SetPropertyValue(PROPERTIES_ENTITY_LengthUnitId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_LengthUnitId, value.Id)
            End If
        End Set
    End Property

    Public Property WeightUnit() As WeightUnitEntity
        Get
            Dim intWeightUnitId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_WeightUnitId), 0)
            ' Same mapping as LengthUnit: -1 gives Nothing, while missing or cleared values become
            ' an entity with id 0.
            Return If(intWeightUnitId = -1, Nothing, New WeightUnitEntity(intWeightUnitId, OwnerEntity.CurrentOwner))
        End Get
        Set(ByVal value As WeightUnitEntity)
            If IsNothing(value) Then
                SetPropertyValue(PROPERTIES_ENTITY_WeightUnitId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_WeightUnitId, value.Id)
            End If
        End Set
    End Property

    Public Property TotalCartonSizeIsUserDefined() As Boolean
        Get
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_TotalCartonSizeIsUserDefined), False)
        End Get
        Set(ByVal value As Boolean)
            ' The flag is stored as an integer produced by AsInteger. The getter turns it back
            ' with AsBoolean and falls back to False when it is empty.
            Dim UserDefined As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_TotalCartonSizeIsUserDefined, UserDefined)
        End Set
    End Property

    Public Property TotalCartonSize() As Decimal
        Get
            ' Unlike the other numeric getters, this uses CDec with no fallback, so a stored value
            ' that CDec cannot convert raises an exception instead of giving zero.
            Return CDec(GetPropertyValue(PROPERTIES_ENTITY_TotalCartonSize))
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_TotalCartonSize, value)
        End Set
    End Property

    Public ReadOnly Property TotalCartonSizeCUFT() As Decimal
        Get
            ' Dividing by 1728 (12 × 12 × 12) turns cubic inches into cubic feet. For example, a
            ' TotalCartonSize of 3456 gives 2.
            Return AsDecimal(TotalCartonSize / CONVERT_InchesPerFoot)
        End Get

    End Property

    Public Property InventoryItem() As ItemEntity
        Get
            ' The item is loaded only when ItemId is positive. ItemId falls back to -1 when
            ' missing, so an unsaved ratio keeps Nothing here and tries again on every read.
            If IsNothing(_InventoryItem) Then
                Dim ItemId As Integer = Me.ItemId
                If Me.ItemId > 0 Then
                    _InventoryItem = New ItemEntity(ItemId)
                End If
            End If
            Return _InventoryItem
        End Get
        Set(ByVal value As ItemEntity)
            _InventoryItem = value
        End Set
    End Property

    Public ReadOnly Property ItemName() As String
        Get
            Dim Result As String = Nothing
            If Not IsNothing(InventoryItem) Then
                ' ItemName, ItemDescription, ItemNumber and ItemManufacturer all return Nothing
                ' when there is no item, and otherwise pass the item's value through AsString.
                Result = AsString(InventoryItem.Name)
            End If
            Return Result
        End Get
    End Property

    Public ReadOnly Property ItemDescription() As String
        Get
            Dim Result As String = Nothing
            If Not IsNothing(InventoryItem) Then
                Result = AsString(InventoryItem.Description)
            End If
            Return Result
        End Get
    End Property

    Public ReadOnly Property ItemNumber() As String
        Get
            Dim Result As String = Nothing
            If Not IsNothing(InventoryItem) Then
                Result = AsString(InventoryItem.CounterText)
            End If
            Return Result
        End Get
    End Property

    Public ReadOnly Property ItemManufacturer() As String
        Get
            Dim Result As String = Nothing
            If Not IsNothing(InventoryItem) Then
                ' This also reads through the item's Manufacturer object, so that object must be
                ' present whenever an item is loaded.
                Result = AsString(InventoryItem.Manufacturer.Name)
            End If
            Return Result
        End Get
    End Property

    Public ReadOnly Property HasActivity() As Boolean
        Get
            ' Each read runs the stored procedure again; nothing is cached. Activity exists when
            ' the procedure returns any non-empty scalar.
            Dim dbm As GenericDBManager = Database
            dbm.CreateCommand("stp_MasterCartonRatio_HasActivity")
            dbm.AddParameter("Id", Id)
            Dim result As Object = dbm.ExecuteScalar()

            Return Not IsEmpty(result)
        End Get
    End Property


    Public ReadOnly Property ItemId() As Integer
        Get
            ' Read-only and filled only by loading. It falls back to -1 so that the positive check
            ' in InventoryItem skips unsaved records.
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ItemId), -1)
        End Get
    End Property

    Public ReadOnly Property PriceListId() As Integer
        Get
            ' Like ItemId, it falls back to -1, and it is left out of the update parameters by
            ' GetParametersExcludeList.
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_PriceListId), -1)
        End Get
    End Property

    Public Property Condition() As Boolean
        Get
            Return _Condition
        End Get
        Set(ByVal value As Boolean)
            _Condition = value
        End Set
    End Property

    Public Property PriceForEdit() As Decimal
        Get
            Return _PriceForEdit
        End Get
        Set(ByVal value As Decimal)
            _PriceForEdit = value
        End Set
    End Property

    Public Property CurrencyForEdit() As Integer
        Get
            Return _CurrencyForEdit
        End Get
        Set(ByVal value As Integer)
            _CurrencyForEdit = value
        End Set
    End Property

    'Moved an improved property for generic currency from priced entity
    Private _GenericCurrency As CurrencyEntity
    Public Property GenericCurrency() As CurrencyEntity
        Get
            Dim Result As CurrencyEntity = Nothing
            ' An explicitly set currency wins. Otherwise the currency comes from the already
            ' cached sell price field, not the GenericSellPrice property, so this read never
            ' queries the database and gives Nothing until a sell price has been loaded.
            If Not IsNull(_GenericCurrency) Then
                Result = _GenericCurrency
            ElseIf Not IsEmpty(_GenericSellPrice) Then
                Result = _GenericSellPrice.Currency
            End If
            Return Result
        End Get
        Set(ByVal value As CurrencyEntity)
            _GenericCurrency = value
        End Set
    End Property



    'Moved an improved properties for both buy and sell  price from priced entity
    Private _GenericBuyPrice As PriceEntity
    Public ReadOnly Property GenericBuyPrice() As PriceEntity
        Get
            ' Uses the cached record when present. Otherwise it asks
            ' stp_MasterCartonRatio_GetGenericPrices for the price with PriceListTypeId 1. An id
            ' of 0 or less leaves the cache Nothing, so the next read queries again.
            Dim Result As PriceEntity = _GenericBuyPrice
            If IsEmpty(Result) Then
                Dim dbm As GenericDBManager = Database

                dbm.CreateCommand("stp_MasterCartonRatio_GetGenericPrices")
                dbm.AddParameter("PriceListTypeId", 1)
                dbm.AddParameter("EntityId", Id)
                Dim wPriceId As Integer = AsInteger(dbm.ExecuteScalar(), 0)

                If wPriceId > 0 Then
                    Result = New PriceEntity(wPriceId)
                    _GenericBuyPrice = Result
                Else
                    _GenericBuyPrice = Nothing
                End If
            End If

            If Not IsEmpty(Result) Then
                ' Copies the record's RatioPrice into the backing value field, so
                ' GenericBuyPriceValue matches the record once it has been seen.
                GenericBuyPriceValue = Result.RatioPrice
            End If
            Return _GenericBuyPrice
        End Get
    End Property

    Private _GenericSellPrice As PriceEntity
    Public ReadOnly Property GenericSellPrice() As PriceEntity
        Get
            ' Mirrors GenericBuyPrice but asks for PriceListTypeId 2, and it is also the cache
            ' that GenericCurrency falls back to.
            Dim Result As PriceEntity = _GenericSellPrice
            If IsEmpty(Result) Then
                Dim dbm As GenericDBManager = Database
                dbm.CreateCommand("stp_MasterCartonRatio_GetGenericPrices")
                dbm.AddParameter("PriceListTypeId", 2)
                dbm.AddParameter("EntityId", Id)
                Dim wPriceId As Integer = AsInteger(dbm.ExecuteScalar(), 0)

                If wPriceId > 0 Then
                    Result = New PriceEntity(wPriceId)
                    _GenericSellPrice = Result
                Else
                    _GenericSellPrice = Nothing
                End If
            End If

            If Not IsEmpty(Result) Then
                GenericSellPriceValue = Result.RatioPrice
            End If
            Return _GenericSellPrice
        End Get
    End Property

    Private _GenericBuyPriceValue As Decimal
    Public Property GenericBuyPriceValue() As Decimal
        Get
            Dim Result As Decimal = 0
            ' A price record, when one is found, overrides any value set through this property.
            ' The set value is returned only when no buy price record exists, and otherwise 0.
            If IsNull(Me.GenericBuyPrice) Then
                Result = AsDecimal(_GenericBuyPriceValue, 0)
            Else
                Result = Me.GenericBuyPrice.RatioPrice
            End If
            Return Result

        End Get
        Set(ByVal Value As Decimal)
            _GenericBuyPriceValue = Value
        End Set
    End Property

    Private _GenericSellPriceValue As Decimal
    Public Property GenericSellPriceValue() As Decimal
        Get
            Dim Result As Decimal = 0
            ' As with the buy value, the sell price record's RatioPrice wins over the set value,
            ' which counts only when no sell price record exists.
            If IsNull(Me.GenericSellPrice) Then
                Result = AsDecimal(_GenericSellPriceValue, 0)
            Else
                Result = Me.GenericSellPrice.RatioPrice
            End If
            Return Result

        End Get
        Set(ByVal Value As Decimal)
            _GenericSellPriceValue = Value
        End Set
    End Property

    'Moved an improved read only property to get name of generic currency from priced entity
    Public ReadOnly Property GenericCurrencyName() As Object
        Get
            Dim objCurrency As CurrencyEntity = Me.GenericCurrency
            ' Gives an empty string, never Nothing, when there is no currency or it has no name.
            If IsNothing(objCurrency) Then Return String.Empty
            Return AsString(objCurrency.Name, String.Empty)
        End Get
    End Property


    'End of property definitions -------------------------------------------------------------------

    'Start of generic property overrides -----------------------------------------------------------

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            ' The entity type and the two procedure names below tell the base class how to
            ' classify, load and save this record.
            Return GenericDBManager.EntityType.RatioEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_MasterCartonRatio_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_MasterCartonRatio_Set"
        End Get
    End Property

    'End of generic property overrides -------------------------------------------------------------

    'Start of constructor definitions --------------------------------------------------------------
    Public Sub New()
        ' This sub-system initializes a new instance of the RatioEntity class.
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        ' This sub-system initializes a new instance of the RatioEntity class based on the record 
        ' identifier.
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' This sub-system initializes a new instance of the RatioEntity class.
        MyBase.New(currentOwner)
    End Sub

    Public Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
        ' This sub-system initializes a new instance of the RatioEntity class based on the record 
        ' identifier.
        MyBase.New(id, currentOwner)

    End Sub

    'End of constructor definitions ----------------------------------------------------------------

    'Start of overridable method definitions -------------------------------------------------------
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' This sub-system initializes the variables contained within the RatioEntity 
        ' record.
        ' Returns:
        '   True - if the initialization is successful
        '   False - if the initialization fails

        _GenericSellPrice = Nothing
        ' Clearing the price and currency caches together with the sell price cache above makes
        ' the next reads query again for the id now being initialized.
        _GenericBuyPrice = Nothing
        _GenericCurrency = Nothing

        Return True
    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        ' This sub-system fills the array list with data to be locked.

        AddLockedDatum(lda, Me)
        ' Besides this record, every ratio of the same item is locked as a group, because a
        ' uniqueness check compares this ratio against all of them.
        If Not IsEmpty(InventoryItem) Then
            Dim MASTERCARTONRATIOS As GenericEntityCollection = InventoryItem.MasterCartonRatios
            AddLockedGroupsDatum(lda, MASTERCARTONRATIOS)
        End If
        Return lda
    End Function

    Protected Overrides Function InitializeOwnedEntityInternal(ByVal id As Integer, ByVal owner As OwnerEntity) As Boolean
        ' This sub-system initializes the variables contained within the ratio 
        ' record.
        ' Returns:
        '   True - if the initialization is successful
        '   False - if the initialization fails
        Return True
    End Function

    '------------------------------------------------------------------------------
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        ' Maps uniqueness parameter names to related entity ids. The procedure's PackageId
        ' parameter is answered from PackageType, and each case expects its related object to be
        ' present.
        Select Case parameterName
            Case PROPERTIES_ENTITY_ItemId
                Return InventoryItem.Id
            Case PROPERTIES_ENTITY_LengthUnitId
                Return LengthUnit.Id
            Case PROPERTIES_ENTITY_WeightUnitId
                Return WeightUnit.Id
            Case "PackageId"
                Return PackageType.Id
        End Select
        Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
    End Function

    Protected Overrides Function CheckUniquenessInternal() As Boolean
        ' Fails when a different ratio of the same item matches on package type, ratio, height,
        ' weight unit, weight, length unit, width and depth. Price and type are not compared, so
        ' two ratios that differ only in price count as duplicates.
        For Each objRatio As RatioEntity In InventoryItem.MasterCartonRatios
            If objRatio.Id <> Id AndAlso objRatio.PackageType.Id = PackageType.Id AndAlso objRatio.Ratio = Ratio AndAlso objRatio.Height = Height AndAlso objRatio.WeightUnit.Id = WeightUnit.Id AndAlso objRatio.Weight = Weight AndAlso objRatio.LengthUnit.Id = LengthUnit.Id AndAlso objRatio.Width = Width AndAlso objRatio.Depth = Depth Then Return False
        Next
        Return True
    End Function

    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        ' OwnerId, ItemId and PriceListId are added to the base exclusion list, so they are not
        ' sent as parameters by the base class.
        Dim arlParameters As ArrayList = MyBase.GetParametersExcludeList()
        arlParameters.Add("OwnerId")
        arlParameters.Add(PROPERTIES_ENTITY_ItemId)
        arlParameters.Add(PROPERTIES_ENTITY_PriceListId)
        Return arlParameters
    End Function
    Protected Overrides Function PreUpdateInternal() As Boolean
        ' In VB an empty string equals Nothing, so a blank description is replaced too. For
        ' example, package type Box with ratio 12 gives "Box of 12".
        If Description = Nothing Then
            Description = PackageTypeName & " of " & Ratio.ToString()
        End If
        Return True
    End Function

    '------------------------------------------------------------------------------
    Public Shared Function GetWorkOrderEntryRatioTypes(ByVal owner As OwnerEntity) As ArrayList
        Dim User As UserEntity = UserEntity.CurrentUser
        ' Being Shared, this has no instance connection, so it opens its own database manager with
        ' the current user's name and password.
        Dim Database As GenericDBManager = GenericDBManager.CreateDBManager(User.Name, User.Password)
        Database.CreateCommand("stp_MasterCartonRatio_GetTypes")
        Database.AddParameter("Id", owner.Id)
        Dim rowRatioTypes As DataTable = Database.ExecuteDataTable()
        Dim RatioTypes As ArrayList = New ArrayList
        Dim newratiotypes As RatioEntity
        For Each row As DataRow In rowRatioTypes.Rows
            ' Each row becomes a new, unsaved RatioEntity that only carries a display name. It is
            ' not loaded from the database.
            newratiotypes = New RatioEntity
            ' The row's ratio passes through AsInteger before CStr, so a stored 24 gives the name
            ' "24".
            newratiotypes.Name = CStr(AsInteger(row(PROPERTIES_ENTITY_Ratio)))
            RatioTypes.Add(newratiotypes)
        Next
        Return RatioTypes
    End Function


End Class
