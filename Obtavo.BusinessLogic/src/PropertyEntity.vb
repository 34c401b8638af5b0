' Models a configuration property with a numeric type and a set of possible values. The values are
' loaded through stp_Properties_GetPropertiesValues in one of two ways: into a cached collection
' that is saved after this property, or into a fresh id-only list on each read. After every save,
' the cached values are updated and the property is registered in the current owner's
' AllProperties list. The update command also receives the current owner's id. A separate count
' query tells whether the property has activity inside a given property set.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class PropertyEntity
  Inherits GenericEntity

#Region " Class Member Declarations "

  Protected Friend Const PROPERTIES_ENTITY_Type As String = "Type"
  Protected Friend Const PROPERTIES_ENTITY_PropertiesValuesStringsList As String = "PropertiesValuesStringsList"
  Protected Friend Const PROPERTIES_COLLECTION_PropertiesValues As String = "PropertyEntity.PropertiesValues"

#End Region ' Class Member Declarations

#Region " Enumerations "

  ''' <summary>
  ''' General is 1, so Number is 2 and Color is 3. The ...Value names and PropertyColor are aliases
  ''' that share those numbers, so a Select Case on Type matches them as well.
  ''' </summary>
  Public Enum PropertyType
    General = 1
    Number
    Color
    GeneralValue = General
    NumberValue = Number
    ColorValue = Color
    PropertyColor = Color
  End Enum

#End Region ' Enumerations

#Region " Entity Properties "

  Public Property Type() As PropertyType
    Get
      ' The stored integer is cast to the enum without a range check; for example, a stored 2
      ' reads back as Number.
      Return CType(AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Type)), PropertyType)
    End Get
    Set(ByVal Value As PropertyType)
      SetPropertyValue(PROPERTIES_ENTITY_Type, Value)
    End Set
  End Property

  Public ReadOnly Property PropertiesValuesStringsList() As String
    Get
      ' This value is read-only here and is added to the parameter exclusion list below. An empty
      ' stored value reads as String.Empty.
      Return AsString(GetPropertyValue(PROPERTIES_ENTITY_PropertiesValuesStringsList), String.Empty)
    End Get
  End Property

#Region " Entity Collections "

  Public ReadOnly Property PropertiesValues() As PropertyValueEntityCollection
    Get
      ' Cached under the GetCollectionName key. The collection is loaded once, with a read-only
      ' execute state and this property's own Id, and reused until InitializeEntityInternal clears
      ' it.
      Dim collName As String = GetCollectionName(PROPERTIES_COLLECTION_PropertiesValues)
      Dim eColl As GenericEntityCollection = GetCollection(collName)

      ' Load the property values from the database only if the collection is null
      If (eColl Is Nothing) Then
        Dim db As GenericDBManager = Database

        db.CreateCommand("stp_Properties_GetPropertiesValues")
        db.AddParameter("Id", Id)

        Dim cDs As CommonDataSet = db.ExecuteDataSet(GenericDBManager.ExecuteState.ReadOnly)
        Dim groupIdList As String = db.RetrieveGroupGuids(0)

        eColl = New PropertyValueEntityCollection(Me, cDs, Nothing, Nothing, "EntityId", "AddIds", "DeleteIds", groupIdList)

        SetCollection(collName, eColl)
      End If
      Return CType(eColl, PropertyValueEntityCollection)

    End Get
  End Property

#End Region ' Entity Collections

#Region " Other Properties "
  ''' <summary>
  ''' Gets the propertiesValues correspoding for the current property without populating the entityCollection PropertiesValue 
  ''' otherwse new ids are generated while updating the Property throughout the session resulting to FK reference error
  ''' </summary>
  Public ReadOnly Property PropertiesValueslist() As PropertyValueEntityCollection
    Get

      ' Built fresh on every read, with its own database call and no caching.
      Dim propvaluecollection As New PropertyValueEntityCollection
      Dim db As GenericDBManager = Database


      db.CreateCommand("stp_Properties_GetPropertiesValues")
      db.AddParameter("Id", Id)

      Dim cDs As CommonDataSet = db.ExecuteDataSet(GenericDBManager.ExecuteState.ReadOnly)

      Dim dt As DataTable = cDs.Tables(0)
      Dim pve As PropertyValueEntity
      For Each row As DataRow In dt.Rows
        pve = New PropertyValueEntity
        ' Only the entityId column is used. SetPropertyId sets each value's own Id, and no other
        ' fields are filled.
        pve.SetPropertyId(CInt(row.Item("entityId")))
        propvaluecollection.Add(pve)
      Next

      Return propvaluecollection
    End Get
  End Property


#End Region ' Other Properties

#End Region ' Entity Properties

#Region " Overridden Properties "

  Public Overrides ReadOnly Property IsDeletable() As Boolean
    Get
      Return True
    End Get
  End Property

  Public ReadOnly Property ValueTypeName() As String
    Get
      Dim result As String = String.Empty
      ' Any Type outside the three listed cases leaves the result as an empty string.
      Select Case Type
        Case PropertyType.Color
          result = "Color"
        Case PropertyType.General
          result = "General"
        Case PropertyType.Number
          result = PROPERTIES_ENTITY_Number
      End Select
      Return result
    End Get
  End Property

  Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
    Get
      Return GenericDBManager.EntityType.PropertyEntity
    End Get
  End Property
  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_Properties_LoadById"
    End Get
  End Property
  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_Properties_Set"
    End Get
  End Property
  Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
    Get
      Return "stp_Properties_CanDelete"
    End Get
  End Property

#End Region

#Region " Implementation of Abstract Base Class Methods "

  Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
    ' Clears the cached values, so the next PropertiesValues read reloads them for the new id.
    ClearCollection(PROPERTIES_COLLECTION_PropertiesValues, False)
    Return True
  End Function
  Protected Overrides Function PostUpdateInternal() As Boolean
    ' The cached values are saved first; then the current owner's AllProperties list is checked
    ' for this property.
    Dim collName As String = GetCollectionName(PROPERTIES_COLLECTION_PropertiesValues)
    UpdateCollection(collName)
    Dim OwnerProperties As PropertyEntityCollection = OwnerEntity.CurrentOwner.AllProperties
    If Not OwnerProperties.Contains(Me) Then
      ' When the list does not report containing this object, a new instance built from this Id is
      ' added rather than this object itself.
      OwnerProperties.Add(New PropertyEntity(Id))
    End If
    Return True
  End Function

  Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays

    AddLockedDatum(lda, Me)

    ' Locks this property together with the group of its cached value collection.
    Dim eCol As GenericEntityCollection = GetCollection(PROPERTIES_COLLECTION_PropertiesValues)
    AddLockedGroupsDatum(lda, eCol)

    Return lda
  End Function

  Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
    ' No dependencies for this entity should prevent it from being deleted
    Return True
  End Function

  Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList

    Dim excludeList As ArrayList = MyBase.GetParametersExcludeList()
    ' The comma-separated values string is added to the base exclusion list, on top of whatever
    ' the base class returns.
    Dim customExclude As String() = {PROPERTIES_ENTITY_PropertiesValuesStringsList}

    excludeList.AddRange(customExclude)

    Return excludeList
  End Function
  Protected Overrides Sub UpdateAddParametersInternal(ByVal db As Obtavo.DataAccess.GenericDBManager)
    ' Every update receives OwnerId from OwnerEntity.CurrentOwner, not from a value stored on this
    ' entity.
    db.AddParameter("@OwnerId", OwnerEntity.CurrentOwner.Id)
  End Sub

#End Region

#Region "Members"
  ''' <summary>
  ''' Counts activity for this property within the given set. An empty scalar counts as 0, so the
  ''' result is True only for a count of 1 or more.
  ''' </summary>
  Public Function HasActivityWithPropertySet(ByVal currPropertySet As PropertySetEntity) As Boolean
    Dim result As Boolean
    With Database
      .CreateCommand("stp_Properties_PropertySetPropertyHasActivity")
      .AddParameter("PropertyId", Id)
      .AddParameter("PropertySetId", currPropertySet.Id)

      Dim cnt As Integer = AsInteger(.ExecuteScalar(), 0)
      result = (cnt > 0)
    End With

    Return result
  End Function
#End Region

#Region " Constructors "

  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(ByVal id As Integer)
    MyBase.New(id)
  End Sub

#End Region ' Constructors

End Class
