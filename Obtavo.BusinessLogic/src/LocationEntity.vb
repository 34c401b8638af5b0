' Models a storage location in a tree. Each location stores its parent's id, and its children are
' found by filtering the manager's shared StoresAndWarehousesLocations list on ParentLocationId.
' The parent entity and the child list are cached on the instance, and InitializeEntityInternal
' drops both. After a save, PostUpdateInternal writes the child collection and asks the parent to
' clear its own child list. LocationPath and MarkAllParentLocationModified walk upward through
' ParentLocation, which builds the parent lazily from the stored id. Locking for update covers
' this entity, its cached children and the whole StoresAndWarehousesLocations group.
#Region " Imports "

Imports Obtavo.Common.Basic
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

#End Region

Public Class LocationEntity
    Inherits GenericManagedEntity

#Region " Local Constants "

    ''' <summary>
    ''' Placeholder name. LocationPath treats a location with this name like an unnamed one and
    ''' gives it no leading backslash.
    ''' </summary>
    Protected Const EMPTY_LOCATION As String = "* Click to set location *"

    ' Entity Property Names
    Protected Friend Const PROPERTIES_ENTITY_LocationTypeId As String = "LocationTypeId"
    Protected Friend Const PROPERTIES_ENTITY_LocationTypeName As String = "LocationTypeName"
    Protected Friend Const PROPERTIES_ENTITY_LocationTypeDescription As String = "LocationTypeDescription"
    Protected Friend Const PROPERTIES_ENTITY_IconIndex As String = "IconIndex"
    Protected Friend Const PROPERTIES_ENTITY_Width As String = "Width"
    Protected Friend Const PROPERTIES_ENTITY_Length As String = "Length"
    Protected Friend Const PROPERTIES_ENTITY_Height As String = "Height"
    Protected Friend Const PROPERTIES_ENTITY_ParentLocationId As String = "ParentLocationId"
    Protected Friend Const PROPERTIES_ENTITY_TotalLocationSize As String = "TotalLocationSize"
    ''' <summary>
    ''' Maps the TotalLocationSizeIsUserDefined property onto the value named
    ''' TotalLocationSizeIsCalculated in the entity's data.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_TotalLocationSizeIsUserDefined As String = "TotalLocationSizeIsCalculated"

    ' Collection Property Names
    Protected Friend Const PROPERTIES_COLLECTION_Locations As String = "LocationEntity.Locations"
    ''' <summary>
    ''' Used as a prefix: for example, child id 7 gives the cache key
    ''' LocationEntity.LocationsWithOutChild7.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_LocationsWithOutChild As String = "LocationEntity.LocationsWithOutChild"

#End Region

#Region " Properties "

    ''' <summary>
    ''' Built on first access by selecting, from the shared StoresAndWarehousesLocations list, the
    ''' rows whose ParentLocationId equals this Id. The result is cached, and later reads return it
    ''' until InitializeEntityInternal or a ClearCollection call removes it.
    ''' </summary>
    Public ReadOnly Property Locations() As LocationEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_Locations)
            Dim temp As GenericEntityCollection = GetCollection(collectionName)
            If IsNull(temp) Then
                Dim fc As New FilterCondition(PROPERTIES_ENTITY_ParentLocationId, FilterCondition.EqualityCondition.EqualTo, Id)
                temp = Manager.StoresAndWarehousesLocations.Select(fc)
                SetCollection(collectionName, temp)
                ' The sort runs after SetCollection on the same object, so the cached collection
                ' is the sorted one.
                temp.Sort(PROPERTIES_COMMON_Name, ListSortDirection.Ascending)
            End If
            Return DirectCast(temp, LocationEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Exposed under the indexer name LocationsWithOutChild. It is cached under a name of its own
    ''' for each child id, apart from Locations, so stp_Locations_GetLocationsWithOutChild is
    ''' queried once per child id.
    ''' </summary>
    <IndexerName("LocationsWithOutChild")> _
    Public ReadOnly Property LocationsWithOutChild(ByVal childId As Integer) As LocationEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_LocationsWithOutChild & childId)
            Dim temp As GenericEntityCollection = GetCollection(collectionName)
            If IsEmpty(temp) Then
                Dim db As GenericDBManager = Database
                db.CreateCommand("stp_Locations_GetLocationsWithOutChild")
                db.AddParameter("Id", Id)
                db.AddParameter("WithOutChild", childId)
                Dim results As CommonDataSet = db.ExecuteDataSet
                ' The first group guid from the query is passed to the new collection together
                ' with this location.
                Dim lockGuid As String = db.RetrieveGroupGuids(0)
                temp = New LocationEntityCollection(Me, results, Nothing, Nothing, Nothing, Nothing, Nothing, lockGuid, Nothing)
                SetCollection(collectionName, temp)
            End If
            Return DirectCast(temp, LocationEntityCollection)
        End Get
    End Property

    Public Property IconIndex() As Integer
        Get
            Return GetPropertyValue(PROPERTIES_ENTITY_IconIndex)
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_IconIndex, value)
        End Set
    End Property

    Public Property LocationType() As LocationTypeEntity
        Get
            ' A missing or non-integer LocationTypeId becomes 0. A fresh LocationTypeEntity is
            ' built from the stored id on every read, so the returned object is never the instance
            ' passed to the setter.
            Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_LocationTypeId), 0)
            Return New LocationTypeEntity(id)
        End Get
        Set(ByVal value As LocationTypeEntity)
            ' Assigning Nothing clears the stored type id; otherwise only the Id of the given
            ' entity is kept.
            If value Is Nothing Then
                SetPropertyValue(PROPERTIES_ENTITY_LocationTypeId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_LocationTypeId, value.Id)
            End If
        End Set
    End Property

    Public ReadOnly Property LocationTypeName() As String
        Get
            Return LocationType.Name
        End Get
    End Property

    Public Property Width() As Decimal
        Get
            Return GetPropertyValue(PROPERTIES_ENTITY_Width)
        End Get
        Set(ByVal Value As Decimal)
            ' Width, Length and Height share one rule: a value that IsEmpty reports as empty is
            ' stored as 0 instead.
            If Not IsEmpty(Value) Then
                SetPropertyValue(PROPERTIES_ENTITY_Width, Value)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_Width, 0)
            End If
        End Set
    End Property

    Public Property Length() As Decimal
        Get
            Return GetPropertyValue(PROPERTIES_ENTITY_Length)
        End Get
        Set(ByVal Value As Decimal)
            If Not IsEmpty(Value) Then
                SetPropertyValue(PROPERTIES_ENTITY_Length, Value)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_Length, 0)
            End If
        End Set
    End Property

    Public Property Height() As Decimal
        Get
            Return GetPropertyValue(PROPERTIES_ENTITY_Height)
        End Get
        Set(ByVal Value As Decimal)
            If Not IsEmpty(Value) Then
                SetPropertyValue(PROPERTIES_ENTITY_Height, Value)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_Height, 0)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds the path from the root down to this location, prepending each saved ancestor's name
    ''' followed by a backslash. For example, ShelfB under a saved Aisle3, which sits under a saved
    ''' MainStorage with no parent, gives MainStorage\Aisle3\ShelfB.
    ''' </summary>
    Public ReadOnly Property LocationPath() As String
        Get
            Dim l As LocationEntity = Me
            Dim name As String = l.Name
            Dim result As New StringManager(l.Name)

            ' If have items like "MainStorage\ShelfB" or "\ShelfB": the leading "\" only without a saved parent,
            ' whose name the walk below puts in front with its own "\"
            If name <> EMPTY_LOCATION AndAlso name <> String.Empty AndAlso (IsEmpty(l.ParentLocation) OrElse l.ParentLocation.IsNew) Then result.Prepend("\")

            l = l.ParentLocation
            ' The walk stops at the first missing or unsaved (IsNew) ancestor, so that ancestor's
            ' name and every name above it are omitted.
            While Not IsEmpty(l) AndAlso Not l.IsNew
                result.Prepend(String.Format("{0}\", l.Name))
                l = l.ParentLocation
            End While

            Return result.ToString
        End Get
    End Property

    Private _ParentLocation As LocationEntity
    ''' <summary>
    ''' The getter builds the parent once from ParentLocationId and caches it in _ParentLocation. An
    ''' id of 0 returns Nothing and caches nothing. The setter updates both the cache and the stored
    ''' id, passing Nothing through AsInteger with a default of 0.
    ''' </summary>
    Public Property ParentLocation() As LocationEntity
        Get
            If IsEmpty(_ParentLocation) Then
                Dim l As LocationEntity
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ParentLocationId), 0)

                If id = 0 Then
                    Return Nothing
                Else
                    l = New LocationEntity(id)
                    _ParentLocation = l
                End If
            End If

            Return _ParentLocation
        End Get
        Set(ByVal value As LocationEntity)
            Dim v As Object = Nothing

            _ParentLocation = value

            If value IsNot Nothing Then
                v = value.Id
            Else
                v = Nothing
            End If

            SetPropertyValue(PROPERTIES_ENTITY_ParentLocationId, AsInteger(v, 0))
        End Set
    End Property

    Private _HasActivity As Boolean = False
    ''' <summary>
    ''' While _HasActivity is False, each read runs stp_Locations_HasActivity for this Id and
    ''' reports True when the returned count is above 0.
    ''' </summary>
    Public ReadOnly Property HasActivity() As Boolean
        Get
            If _HasActivity Then Return True
            Dim db As GenericDBManager = Database
            db.CreateCommand("stp_Locations_HasActivity")
            db.AddParameter("Id", Id)
            Dim activityCount As Integer = AsInteger(db.ExecuteScalar)
            If activityCount > 0 Then Return True
            Return False
        End Get
    End Property

    Public Property TotalLocationSizeIsUserDefined() As Boolean
        Get
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_TotalLocationSizeIsUserDefined), False)
        End Get
        Set(ByVal value As Boolean)
            ' The Boolean is stored as an integer through AsInteger and read back through
            ' AsBoolean, which yields False when the value is missing.
            Dim isCalculated As Integer = AsInteger(value)
            SetPropertyValue(PROPERTIES_ENTITY_TotalLocationSizeIsUserDefined, isCalculated)
        End Set
    End Property

    Public Property TotalLocationSize() As Decimal
        Get
            Return GetPropertyValue(PROPERTIES_ENTITY_TotalLocationSize)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_TotalLocationSize, value)
        End Set
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.LocationEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Marks this location and each ancestor reached through ParentLocation, up to the first empty
    ''' parent. Each step may build and cache a parent entity from its stored id.
    ''' </summary>
    Public Sub MarkAllParentLocationModified(ByVal modified As Boolean)
        Dim l As LocationEntity = Me
        While Not IsEmpty(l)
            l.MarkModified(modified)
            l = l.ParentLocation
        End While
    End Sub

#Region " Initialization "

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Locations_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Locations_Set"
        End Get
    End Property

    ''' <summary>
    ''' Drops the cached parent and child list, so the next reads rebuild them from ParentLocationId
    ''' and the shared location list.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        _ParentLocation = Nothing
        ClearCollection(PROPERTIES_COLLECTION_Locations, False)
        Return True
    End Function

#End Region

#Region " Updating "

    ''' <summary>
    ''' Assigning ParentLocation to itself reruns the setter, which writes the parent's id back
    ''' through SetPropertyValue before the save. This happens only when the parent has a positive
    ''' Id.
    ''' </summary>
    Protected Overrides Function PreUpdateInternal() As Boolean
        If Not IsEmpty(ParentLocation) AndAlso ParentLocation.Id > 0 Then
            ' Trigger a change on the parent
            ParentLocation = ParentLocation
        End If

    End Function

    ''' <summary>
    ''' After the save, pending changes in this location's cached child collection are written. The
    ''' parent is then asked to clear its cached child list, with this location as the second
    ''' argument.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim db As GenericDBManager = Database

        ' Update Collections
        Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_Locations)
        UpdateCollection(collectionName)
        If Not IsEmpty(ParentLocation) Then
            ParentLocation.ClearCollection(PROPERTIES_COLLECTION_Locations, Me)
        End If

        Return True
    End Function

#End Region

#Region " Locking "

    ''' <summary>
    ''' Locks this entity, its cached child collection and the full StoresAndWarehousesLocations
    ''' group, since Locations is selected from that group.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Dim locations As GenericEntityCollection = GetCollection(PROPERTIES_COLLECTION_Locations)
        AddLockedGroupsDatum(lda, locations)
        locations = Manager.StoresAndWarehousesLocations
        AddLockedGroupsDatum(lda, locations)
        Return lda
    End Function

#End Region

    ''' <summary>
    ''' Calls Update on each direct child in the given location's Locations collection; a Nothing
    ''' location is ignored.
    ''' </summary>
    Private Sub UpdateAllChildLocations(ByVal location As LocationEntity)
        If location Is Nothing Then Return
        Dim i As Integer
        With location.Locations
            For i = 0 To .Count - 1
                Dim childLocation As LocationEntity = .Item(i)
                childLocation.Update()
            Next i
        End With
    End Sub

#Region " Checking Uniqueness "

    ''' <summary>
    ''' A name must be unique among siblings: any other location under the same parent with an equal
    ''' name fails the check. For example, a sibling id 4 named Shelf A makes location 9 named Shelf
    ''' A return False, while location 9 skips itself through the Id test. ParentLocation must be
    ''' set for this check to run.
    ''' </summary>
    Protected Overrides Function CheckUniquenessInternal() As Boolean
        For Each l As LocationEntity In ParentLocation.Locations
            If (l.Id <> Me.Id AndAlso l.Name = Me.Name) Then Return False
        Next
        Return True
    End Function

#End Region

#End Region


End Class
