' Models a property set: a scope, a visibility flag and two lazily loaded, cached collections,
' namely its configuration properties and the configurations that use the set. Before saving, a
' None scope is replaced with OwnerScope. After the set's own update, the property collection is
' saved and a comma-separated summary of the property descriptions is rebuilt. Locking covers the
' set and both collections, and initialization clears both caches so they reload for the new id.
' HasActivity is True when at least one configuration exists for the set.
Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' A PropertySet is a collection of configuration properties
''' </summary>
Public Class PropertySetEntity
  Inherits GenericEntity

#Region " Class Member Declarations "

  Protected Friend Const PROPERTIES_ENTITY_ScopeId As String = "ScopeId"
  Protected Friend Const PROPERTIES_ENTITY_Visibility As String = "Visibility"
  Protected Friend Const PROPERTIES_ENTITY_PropertiesStringsList As String = "PropertiesStringsList"
  Protected Friend Const PROPERTIES_COLLECTION_ConfigurationProperties As String = "PropertySetEntity.ConfigurationProperties"
  Protected Friend Const PROPERTIES_COLLECTION_Configurations As String = "PropertySetEntity.Configurations"
  ''' <summary>
  ''' Held in memory only; it is never read from or written to the property values.
  ''' </summary>
  Private _DefaultSet As Boolean = False

#End Region ' Class Member Declarations

#Region " Enumerations "

  Public Enum PropertySetVisibility
    Visible = 1
    Hidden = 0
  End Enum

#End Region ' enumerations

#Region " Entity Properties "

  Public Property Visibility() As PropertySetVisibility
    Get
      ' An empty stored Visibility falls back to Visible (1) through the default passed to
      ' AsInteger; Hidden is 0.
      Return CType(AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Visibility), PropertySetVisibility.Visible), PropertySetVisibility)
    End Get
    Set(ByVal Value As PropertySetVisibility)
      SetPropertyValue(PROPERTIES_ENTITY_Visibility, Value)
    End Set
  End Property

  Public Property Scope() As ModuleEntity.ModuleScope
    Get
      ' Defaults to OwnerScope when nothing is stored. PreUpdateInternal also replaces None with
      ' OwnerScope before saving.
      Return CType(AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ScopeId), ModuleEntity.ModuleScope.OwnerScope), ModuleEntity.ModuleScope)
    End Get
    Set(ByVal Value As ModuleEntity.ModuleScope)
      SetPropertyValue(PROPERTIES_ENTITY_ScopeId, Value)
    End Set
  End Property

#Region " Entity Collections "

  Public ReadOnly Property ConfigurationProperties() As PropertyEntityCollection
    Get
      Dim collName As String = GetCollectionName(PROPERTIES_COLLECTION_ConfigurationProperties)
      Dim eColl As GenericEntityCollection = GetCollection(collName)

      ' Load the properties from the database only if the collection is null
      If (IsNull(eColl)) Then
        Dim db As GenericDBManager = Database

        ' Loaded once per cache lifetime. The collection is given this set as parent,
        ' stp_PropertySets_SetProperties, and the group guids read right after the query.
        db.CreateCommand("stp_PropertySets_GetProperties")
        db.AddParameter("Id", Id)

        Dim cDs As CommonDataSet = db.ExecuteDataSet()
        Dim groupIdList As String = db.RetrieveGroupGuids(0)

        eColl = New PropertyEntityCollection(Me, cDs, Nothing, "stp_PropertySets_SetProperties", "EntityId", "AddIds", "DeleteIds", groupIdList)

        SetCollection(collName, eColl)
      End If

      Return CType(eColl, PropertyEntityCollection)
    End Get
  End Property

  Public ReadOnly Property Configurations() As ConfigurationEntityCollection
    Get
      Dim collName As String = GetCollectionName(PROPERTIES_COLLECTION_Configurations)
      Dim eColl As GenericEntityCollection = GetCollection(collName)

      If IsNull(eColl) Then
        Dim db As GenericDBManager = Database

        ' Configurations are queried by PropertySetId. The collection is built from only the
        ' parent, the data and the group guids.
        db.CreateCommand("stp_Configuration_LoadById")
        db.AddParameter("PropertySetId", Id)

        Dim cDs As CommonDataSet = db.ExecuteDataSet()

        Dim groupIdList As String = db.RetrieveGroupGuids(0)

        eColl = New ConfigurationEntityCollection(Me, cDs, Nothing, Nothing, Nothing, Nothing, Nothing, groupIdList)

        SetCollection(collName, eColl)
      End If

      Return CType(eColl, ConfigurationEntityCollection)
    End Get
  End Property

#End Region ' Entity Collections

#End Region ' Entity Properties

#Region " Overridden Properties "

  Public Overrides ReadOnly Property IsDeletable() As Boolean
    Get
      Return True
    End Get
  End Property

  Public ReadOnly Property PropertiesStringsList() As String
    Get
      ' Filled by UpdatePropertiesStringsList after each save, and added to the parameter
      ' exclusion list.
      Return AsString(GetPropertyValue(PROPERTIES_ENTITY_PropertiesStringsList))
    End Get
  End Property

  Public Property DefaultSet() As Boolean
    Get
      Return _DefaultSet
    End Get
    Set(ByVal Value As Boolean)
      _DefaultSet = Value
    End Set
  End Property

  ''' <summary>
  ''' Reading this loads Configurations when they are not cached, so it can cost a database call. It
  ''' is True once at least one configuration is returned for this set.
  ''' </summary>
  Public ReadOnly Property HasActivity() As Boolean
    Get
      Return Configurations.Count > 0
    End Get
  End Property

  Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
    Get
      Return GenericDBManager.EntityType.PropertySetEntity
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_PropertySets_LoadById"
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_PropertySets_Set"
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
    Get
      Return "stp_PropertySets_CanDelete"
    End Get
  End Property


#End Region

#Region " Constructors "

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal id As Integer)
    MyBase.New(id)
  End Sub

#End Region

#Region " Implementation of Abstract Base Class Methods "

  Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
    ' Both collections are dropped, so the next reads reload them for the new id.
    ClearCollection(PROPERTIES_COLLECTION_ConfigurationProperties, False)
    ClearCollection(PROPERTIES_COLLECTION_Configurations, False)
    Return True

  End Function

  Protected Overrides Function PreUpdateInternal() As Boolean
    ' A set that still has scope None at save time is stored as OwnerScope.
    If Scope = ModuleEntity.ModuleScope.None Then
      Scope = ModuleEntity.ModuleScope.OwnerScope
    End If

    Return True
  End Function

  Protected Overrides Function PostUpdateInternal() As Boolean
    ' Order matters here: the property collection is saved first, and the summary string is then
    ' rebuilt from it.
    Dim collName As String = GetCollectionName(PROPERTIES_COLLECTION_ConfigurationProperties)
    UpdateCollection(collName)

    UpdatePropertiesStringsList()

    Return True
  End Function

  Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
    AddLockedDatum(lda, Me)
    ' Locks this set plus the groups of both cached collections. The Configurations group is
    ' locked even though PostUpdateInternal saves only the properties.
    Dim eCol As GenericEntityCollection = GetCollection(PROPERTIES_COLLECTION_ConfigurationProperties)
    AddLockedGroupsDatum(lda, eCol)

    eCol = GetCollection(PROPERTIES_COLLECTION_Configurations)
    AddLockedGroupsDatum(lda, eCol)

    Return lda
  End Function

  Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
    Return True
  End Function

  Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList

    Dim excludeList As ArrayList = MyBase.GetParametersExcludeList()
    Dim customExclude As String() = {PROPERTIES_ENTITY_PropertiesStringsList}

    excludeList.AddRange(customExclude)

    Return excludeList
  End Function

#End Region

#Region " Private Methods "

  ''' <summary>
  ''' Joins the Description of each configuration property with ", "; for example, Size and Color
  ''' give "Size, Color", and no properties give an empty string. Reading ConfigurationProperties
  ''' here loads the collection if it was not cached. If the first description is empty, the
  ''' accumulator stays empty, so the next description starts the list without a separator.
  ''' </summary>
  Private Sub UpdatePropertiesStringsList()

    Dim PropertiesStringsList As String = String.Empty
    Dim propertyList As PropertyEntityCollection = ConfigurationProperties
    If Not IsEmpty(propertyList) Then
      For Each properties As PropertyEntity In propertyList
        If PropertiesStringsList = String.Empty Then
          PropertiesStringsList = properties.Description
        Else
          PropertiesStringsList = PropertiesStringsList + ", " + properties.Description
        End If
      Next
    End If


    SetPropertyValue(PROPERTIES_ENTITY_PropertiesStringsList, PropertiesStringsList)
  End Sub

#End Region ' Private Methods

End Class
