' Represents a warehouse record whose scalar fields live in the base class property store, read
' through GetPropertyValue and written through SetPropertyValue under the key constants below.
' Related objects (root location, location type, mailing address) are built lazily on first access
' and cached in private fields, which InitializeEntityInternal resets. Saving runs in three steps:
' PreUpdateInternal first saves a modified root location so its id can be stored on the warehouse.
' PostUpdateInternal then saves and links a loaded mailing address and clears the
' StoresAndWarehouses collection. FillLockListforUpdateInternal lists the same related objects and
' collections so they are locked for the update.
Imports Microsoft.VisualBasic
Imports Obtavo.Common
Imports Obtavo.DataAccess
Partial Public Class WarehouseEntity
    Inherits GenericManagedEntity

#Region " Constants "

    ''' <summary>
    ''' Keys into the base property store; each property below reads and writes its value under one
    ''' of these strings, so renaming a string changes which stored field the property maps to.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_SizeHeight As String = "SizeHeight"
    Protected Friend Const PROPERTIES_ENTITY_ContactName As String = "ContactName"
    Protected Friend Const PROPERTIES_ENTITY_NumberOfAisles As String = "NumberOfAisles"
    Protected Friend Const PROPERTIES_ENTITY_AisleHeight As String = "AisleHeight"
    Protected Friend Const PROPERTIES_ENTITY_NumberOfDoors As String = "NumberOfDoors"
    Protected Friend Const PROPERTIES_ENTITY_DoorHeight As String = "DoorHeight"
    Protected Friend Const PROPERTIES_ENTITY_DockHeight As String = "DockHeight"
    Protected Friend Const PROPERTIES_ENTITY_YardHeight As String = "YardHeight"
    Protected Friend Const PROPERTIES_ENTITY_CycleCountingRatio As String = "CycleCountingRatio"
    Protected Friend Const PROPERTIES_ENTITY_NextCycleCounting As String = "NextCycleCounting"
    Protected Friend Const PROPERTIES_ENTITY_StorageLocationTypeId As String = "StorageLocationTypeId"
    Protected Friend Const PROPERTIES_ENTITY_AisleWidth As String = "AisleWidth"
    Protected Friend Const PROPERTIES_ENTITY_AisleDepth As String = "AisleDepth"
    Protected Friend Const PROPERTIES_ENTITY_SizeWidth As String = "SizeWidth"
    Protected Friend Const PROPERTIES_ENTITY_SizeDepth As String = "SizeDepth"
    Protected Friend Const PROPERTIES_ENTITY_DoorWidth As String = "DoorWidth"
    Protected Friend Const PROPERTIES_ENTITY_DoorDepth As String = "DoorDepth"
    Protected Friend Const PROPERTIES_ENTITY_DockWidth As String = "DockWidth"
    Protected Friend Const PROPERTIES_ENTITY_DockDepth As String = "DockDepth"
    Protected Friend Const PROPERTIES_ENTITY_YardWidth As String = "YardWidth"
    Protected Friend Const PROPERTIES_ENTITY_YardDepth As String = "YardDepth"
    Protected Friend Const PROPERTIES_ENTITY_TotalWarehouseSize As String = "TotalWarehouseSize"
    Protected Friend Const PROPERTIES_ENTITY_TotalAisleSize As String = "TotalAisleSize"
    Protected Friend Const PROPERTIES_ENTITY_TotalDoorSize As String = "TotalDoorSize"
    Protected Friend Const PROPERTIES_ENTITY_TotalYardSize As String = "TotalYardSize"
    Protected Friend Const PROPERTIES_ENTITY_TotalDockSize As String = "TotalDockSize"
    ''' <summary>
    ''' These five constants are named IsUserDefined, but the string each one holds ends in
    ''' IsCalculated, and that string is the key actually read and written in the property store.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_TotalWarehouseSizeIsUserDefined As String = "TotalWarehouseSizeIsCalculated"
    Protected Friend Const PROPERTIES_ENTITY_TotalAisleSizeIsUserDefined As String = "TotalAisleSizeIsCalculated"
    Protected Friend Const PROPERTIES_ENTITY_TotalDoorSizeIsUserDefined As String = "TotalDoorSizeIsCalculated"
    Protected Friend Const PROPERTIES_ENTITY_TotalYardSizeIsUserDefined As String = "TotalYardSizeIsCalculated"
    Protected Friend Const PROPERTIES_ENTITY_TotalDockSizeIsUserDefined As String = "TotalDockSizeIsCalculated"
    ''' <summary>
    ''' Holds the id of the root LocationEntity; the RootLocation getter and setter are the only
    ''' members here that read or write it.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_RootLocationId As String = "RootLocationId"

#End Region ' Constants

#Region " Properties "

#Region " Public Properties "

    ''' <summary>
    ''' Name of the warehouse
    ''' </summary>
    ''' <value>the new name</value>
    ''' <remarks>when changing this value the name linked (as its location) is also updated</remarks>
    ''' <history>
    ''' </history>
    Public Overrides Property Name() As String
        Get
            Return MyBase.Name
        End Get
        Set(ByVal Value As String)
            ' The base name is set first, so that if reading RootLocation has to create a new
            ' location, that location is built with the new name; the second assignment then keeps
            ' an existing root location's name equal to the warehouse name.
            MyBase.Name = Value
            DirectCast(Me.RootLocation, GenericEntity).Name = Value
        End Set
    End Property

    ''' <summary>
    ''' Lazily filled caches; each stays Nothing until first use or until InitializeEntityInternal
    ''' clears it, and the getters rebuild from stored ids when the field is empty.
    ''' </summary>
    Private _RootLocation As LocationEntity
    Private _Addresses As AddressEntityCollection
    Private _Assets As AssetEntityCollection
    ''' <summary>
    ''' root inventory location system
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Public Property RootLocation() As LocationEntity
        Get

            ' A missing RootLocationId reads as 0, so a warehouse with no stored id gets New
            ' LocationEntity(0); the result is cached so later reads return the same object
            ' instead of building another.
            If IsEmpty(_RootLocation) Then
                Dim locationId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_RootLocationId), 0)
                Dim loc As LocationEntity = New LocationEntity(locationId)
                'since warehouse has just been created there is no reason to check if it has been implicitly changed
                loc.Name = Me.Name
                ' Only a location that has not been saved yet gets the None zoning location type
                ' and has its id written back, so an existing location keeps the type it was
                ' loaded with.
                If loc.IsNew Then
                    loc.LocationType = LocationTypeEntity.GetLocationType(LocationTypeEntity.LocationZoningType.None)
                    ' Storing the new location's id here ties the warehouse to this location
                    ' object before either one is saved.
                    SetPropertyValue(PROPERTIES_ENTITY_RootLocationId, loc.Id)
                End If
                _RootLocation = loc
            End If
            Return _RootLocation
        End Get
        Set(ByVal value As LocationEntity)
            ' Passing Nothing keeps the current root location, creating one if none is loaded.
            ' The id is stored and the cached _RootLocation is replaced by the assigned object.
            If value Is Nothing Then
                value = RootLocation
            End If
            SetPropertyValue(PROPERTIES_ENTITY_RootLocationId, value.Id)
            _RootLocation = value
        End Set
    End Property




    ''' <summary>
    ''' Each dimension and total property below follows one pattern: the value is stored as Decimal
    ''' and a missing or unconvertible value reads as Decimal.Zero.
    ''' </summary>
    Public Property SizeHeight() As Decimal
        Get
            ' Return the property value of SizeHeight.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_SizeHeight), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_SizeHeight, value)
        End Set
    End Property

    Public Property SizeWidth() As Decimal
        Get
            ' Return the property value of SizeWidth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_SizeWidth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_SizeWidth, value)
        End Set
    End Property

    Public Property SizeDepth() As Decimal
        Get
            ' Return the property value of SizeDepth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_SizeDepth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_SizeDepth, value)
        End Set
    End Property


    Public Property AisleHeight() As Decimal
        Get
            ' Return the property value of AisleHeight.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_AisleHeight), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_AisleHeight, value)
        End Set
    End Property

    Public Property AisleWidth() As Decimal
        Get
            ' Return the property value of AisleWidth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_AisleWidth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_AisleWidth, value)
        End Set
    End Property

    Public Property AisleDepth() As Decimal
        Get
            ' Return the property value of AisleDepth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_AisleDepth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_AisleDepth, value)
        End Set
    End Property

    Public Property DoorHeight() As Decimal
        Get
            ' Return the property value of DoorHeight.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_DoorHeight), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_DoorHeight, value)
        End Set
    End Property

    Public Property DoorWidth() As Decimal
        Get
            ' Return the property value of DoorWidth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_DoorWidth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_DoorWidth, value)
        End Set
    End Property

    Public Property DoorDepth() As Decimal
        Get
            ' Return the property value of DoorDepth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_DoorDepth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_DoorDepth, value)
        End Set
    End Property

    Public Property DockHeight() As Decimal
        Get
            ' Return the property value of DockHeight.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_DockHeight), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_DockHeight, value)
        End Set
    End Property

    Public Property DockWidth() As Decimal
        Get
            ' Return the property value of DockWidth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_DockWidth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_DockWidth, value)
        End Set
    End Property

    Public Property DockDepth() As Decimal
        Get
            ' Return the property value of DockDepth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_DockDepth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_DockDepth, value)
        End Set
    End Property


    Public Property YardHeight() As Decimal
        Get
            ' Return the property value of YardHeight.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_YardHeight), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_YardHeight, value)
        End Set
    End Property

    Public Property YardWidth() As Decimal
        Get
            ' Return the property value of YardWidth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_YardWidth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_YardWidth, value)
        End Set
    End Property

    Public Property YardDepth() As Decimal
        Get
            ' Return the property value of YardDepth.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_YardDepth), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_YardDepth, value)
        End Set
    End Property

    ''' <summary>
    ''' Totals are stored values like the dimensions; nothing in this class computes them from the
    ''' sizes, and setting one does not change the matching IsUserDefined flag.
    ''' </summary>
    Public Property TotalWarehouseSize() As Decimal
        Get
            ' Return the property value of TotalWarehouseSize.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_TotalWarehouseSize), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_TotalWarehouseSize, value)
        End Set
    End Property

    Public Property TotalAisleSize() As Decimal
        Get
            ' Return the property value of TotalAisleSize.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_TotalAisleSize), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_TotalAisleSize, value)
        End Set
    End Property

    Public Property TotalDoorSize() As Decimal
        Get
            ' Return the property value of TotalDoorSize.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_TotalDoorSize), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_TotalDoorSize, value)
        End Set
    End Property


    Public Property TotalYardSize() As Decimal
        Get
            ' Return the property value of TotalYardSize.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_TotalYardSize), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_TotalYardSize, value)
        End Set
    End Property

    Public Property TotalDockSize() As Decimal
        Get
            ' Return the property value of TotalDockSize.  
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_TotalDockSize), Decimal.Zero)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_TotalDockSize, value)
        End Set
    End Property


    ''' <summary>
    ''' Each flag is read through AsBoolean with False as the default, so a flag that was never
    ''' stored reads as False.
    ''' </summary>
    Public Property TotalWarehouseSizeIsUserDefined() As Boolean
        Get
            ' Return the property value of TotalWarehouseSizeIsUserDefined.  
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_TotalWarehouseSizeIsUserDefined), False)
        End Get
        Set(ByVal value As Boolean)
            ' The flag is converted to an Integer before it goes into the property store, so the
            ' store holds a number rather than a Boolean, and the getter turns it back through
            ' AsBoolean.
            Dim ivalue As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_TotalWarehouseSizeIsUserDefined, ivalue)
        End Set
    End Property

    Public Property TotalAisleSizeIsUserDefined() As Boolean
        Get
            ' Return the property value of TotalAisleSizeIsUserDefined.  
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_TotalAisleSizeIsUserDefined), False)
        End Get
        Set(ByVal value As Boolean)
            Dim ivalue As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_TotalAisleSizeIsUserDefined, ivalue)
        End Set
    End Property

    Public Property TotalDoorSizeIsUserDefined() As Boolean
        Get
            ' Return the property value of TotalDoorSizeIsUserDefined.  
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_TotalDoorSizeIsUserDefined), False)
        End Get
        Set(ByVal value As Boolean)
            Dim ivalue As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_TotalDoorSizeIsUserDefined, ivalue)
        End Set
    End Property

    Public Property TotalYardSizeIsUserDefined() As Boolean
        Get
            ' Return the property value of TotalYardSizeIsUserDefined.  
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_TotalYardSizeIsUserDefined), False)
        End Get
        Set(ByVal value As Boolean)
            Dim ivalue As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_TotalYardSizeIsUserDefined, ivalue)
        End Set
    End Property

    Public Property TotalDockSizeIsUserDefined() As Boolean
        Get
            ' Return the property value of TotalDockSizeIsUserDefined.  
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_TotalDockSizeIsUserDefined), False)
        End Get
        Set(ByVal value As Boolean)
            Dim ivalue As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_TotalDockSizeIsUserDefined, ivalue)
        End Set
    End Property

    ''' <summary>
    ''' Stored and returned through AsString; no format is enforced on the value.
    ''' </summary>
    Public Property ContactName() As String
        Get
            ' Return the property value of ContactName.  
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ContactName))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ContactName, value)
        End Set
    End Property

    ''' <summary>
    ''' Held as a String rather than a number, so any text is accepted and stored unchanged.
    ''' </summary>
    Public Property CycleCountingRatio() As String
        Get
            ' Return the property value of CycleCountingRatio.  
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_CycleCountingRatio))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_CycleCountingRatio, value)
        End Set
    End Property

    ''' <summary>
    ''' Cache for the mailing address; it is not part of the property store and is only written to
    ''' the database by PostUpdateInternal.
    ''' </summary>
    Private _MailingAddress As AddressEntity

    Public Property MailingAddress() As AddressEntity
        Get
            ' When nothing is cached, the address id is fetched from
            ' stp_Identity_GetMailingAddress by this warehouse's Id, and the resulting
            ' AddressEntity is cached for later reads.
            Dim a As AddressEntity = _MailingAddress
            If IsEmpty(_MailingAddress) Then
                Dim db As GenericDBManager = Me.Database
                db.CreateCommand("stp_Identity_GetMailingAddress")
                db.AddParameter("Id", Me.Id)

                Dim ds As DataSet = db.ExecuteDataSet()
                Dim addressId As Integer
                ' Starts at 0 so that a query returning no rows yields addressId 0; otherwise the
                ' first column of the first row is used.
                Dim sMailingAddressId As Object = 0
                If ds.Tables(0).Rows.Count > 0 Then
                    sMailingAddressId = ds.Tables(0).Rows.Item(0).Item(0)
                End If
                addressId = CInt(sMailingAddressId)

                ' An AddressEntity is created and cached even when addressId is 0, so this getter
                ' returns an object in both cases.
                a = New AddressEntity(addressId)
                _MailingAddress = a
            End If
            Return a
        End Get
        Set(ByVal value As AddressEntity)
            ' Only replaces the cache; the change reaches the database when the warehouse is saved
            ' and PostUpdateInternal runs.
            _MailingAddress = value
        End Set
    End Property

    ''' <summary>
    ''' A missing value reads as 0, and the same holds for NumberOfDoors below.
    ''' </summary>
    Public Property NumberOfAisles() As Integer
        Get
            ' Return the property value of NumberOfAisles.  
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_NumberOfAisles), 0)
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_NumberOfAisles, value)
        End Set
    End Property

    Private _LocationType As LocationTypeEntity

    Public Property LocationType() As LocationTypeEntity
        Get
            ' Return the property value of StorageLocationType.
            If _LocationType Is Nothing Then
                ' With no stored StorageLocationTypeId the id is 0 and New LocationTypeEntity(0)
                ' is cached; after the setter is given Nothing the cache is Nothing and the id is
                ' cleared, so the next read takes this path again.
                Dim Id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_StorageLocationTypeId), 0)
                Dim locTyp As LocationTypeEntity = New LocationTypeEntity(Id)
                _LocationType = locTyp
            End If

            Return _LocationType

        End Get
        Set(ByVal Value As LocationTypeEntity)
            ' Nothing clears StorageLocationTypeId. The cached _LocationType is replaced by Value.
            Dim newId As Object = Nothing

            If Value IsNot Nothing Then
                newId = Value.Id
            End If
            SetPropertyValue(PROPERTIES_ENTITY_StorageLocationTypeId, newId)
            _LocationType = Value
        End Set
    End Property


    Public Property NumberOfDoors() As Integer
        Get
            ' Return the property value of NumberOfDoors.  
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_NumberOfDoors), 0)
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_NumberOfDoors, value)
        End Set
    End Property

    Public Property NextCycleCounting() As DateTime
        Get
            ' Return the property value of NextCycleCounting.  
            Return AsDate(GetPropertyValue(PROPERTIES_ENTITY_NextCycleCounting))
        End Get
        Set(ByVal value As DateTime)
            ' The value is passed through AsDate before it is stored, so the setter and the getter
            ' both go through the same conversion.
            SetPropertyValue(PROPERTIES_ENTITY_NextCycleCounting, AsDate(value))
        End Set
    End Property

#End Region ' Public Properties


#Region " Protected Properties "

    ''' <summary>
    ''' Returns the warehouse member of GenericDBManager.EntityType as this entity's type.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WarehouseEntity
        End Get
    End Property

    ''' <summary>
    ''' Names the stored procedure used to load a warehouse by id; the update procedure name follows
    ''' below.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Warehouses_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Warehouses_Set"
        End Get
    End Property

#End Region ' Protected Properties

#End Region ' Properties


#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Loading by id is Protected Friend, so code outside this assembly can only create a new,
    ''' unsaved warehouse through the parameterless constructor.
    ''' </summary>
    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

#End Region ' Constructors


#Region " Methods "

#Region " Protected Methods "

    ''' <summary>
    ''' Clears every cached related object, so after initialization each lazy getter rebuilds its
    ''' object from the stored ids instead of returning an object from before.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        _RootLocation = Nothing
        _Addresses = Nothing
        _Assets = Nothing
        _LocationType = Nothing
        _MailingAddress = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Runs after the warehouse is saved. A mailing address is written only when one was loaded or
    ''' assigned; if MailingAddress was never read or set, no address procedure runs.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean

        Dim db As GenericDBManager = Me.Database
        Dim entity As GenericEntity = _MailingAddress
        If Not IsEmpty(entity) Then

            ' A new address is saved first so that it has an id to pass as Id when it is linked to
            ' the warehouse through the insert procedure; an existing address is saved and then
            ' the link is refreshed through the update procedure.
            If entity.IsNew Then
                entity.Update(False)

                db.CreateCommand("stp_Identity_InsertMailingAddress")
                db.AddParameter("EntityId", Me.Id)
                db.AddParameter("Id", entity.Id)
                db.ExecuteScalar()
            Else
                entity.Update(False)
                db.CreateCommand("stp_Identity_UpdateMailingAddress")
                db.AddParameter("EntityId", Me.Id)
                db.AddParameter("Id", entity.Id)
                db.ExecuteScalar()

            End If

        End If

        ' Clears the shared StoresAndWarehouses collection by name, so the next read of that list
        ' reloads it and includes this warehouse's saved state.
        ClearCollection(ManagerEntity.CurrentManager.StoresAndWarehouses.Name, True)

        Return True
    End Function

    ''' <summary>
    ''' updates invalidated entities (if any) and the entity itself
    ''' </summary>
    ''' <returns>
    ''' </returns>
    ''' <history>
    ''' </history>
    Protected Overrides Function PreUpdateInternal() As Boolean
        '' if _rootLocation  changed  update it 
        Dim entity As GenericEntity = _RootLocation
        ' Runs before the warehouse itself is saved; only a cached root location that reports
        ' changes is saved, so a location that was never loaded is left untouched.
        If Not IsEmpty(entity) Then
            If entity.IsModified() Then
                entity.Update()
                ' Assigning through the property, rather than the field, stores the location's id
                ' in RootLocationId after Update, so the warehouse row is written with the saved
                ' location's id.
                RootLocation = CType(entity, LocationEntity)
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds the list of data to lock for an update: the group of the parent collection, this
    ''' warehouse, its root location and mailing address, then the Warehouses, Stores and
    ''' StoresAndWarehouses groups.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Dim collection As GenericCollection = Me.Parent
        AddLockedGroupsDatum(lda, CType(collection, GenericEntityCollection))

        AddLockedDatum(lda, Me)
        ' Reading the RootLocation property, not the field, means a root location is created here
        ' if none has been loaded yet.
        Dim owner As GenericEntity = Me.RootLocation
        AddLockedDatum(lda, owner)
        ' The field is used directly, so a mailing address that was never loaded is passed as
        ' Nothing rather than fetched from the database.
        owner = Me._MailingAddress
        AddLockedDatum(lda, owner)


        ' The three manager collections are all locked, because PostUpdateInternal clears
        ' StoresAndWarehouses after the save.
        collection = ManagerEntity.CurrentManager.Warehouses
        AddLockedGroupsDatum(lda, CType(collection, GenericEntityCollection))

        collection = ManagerEntity.CurrentManager.Stores
        AddLockedGroupsDatum(lda, CType(collection, GenericEntityCollection))

        collection = ManagerEntity.CurrentManager.StoresAndWarehouses
        AddLockedGroupsDatum(lda, CType(collection, GenericEntityCollection))

        Return lda
    End Function


#End Region ' Protected Methods

#End Region ' Methods

End Class ' WarehouseEntity
