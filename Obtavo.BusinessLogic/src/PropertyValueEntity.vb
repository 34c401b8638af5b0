' Models one possible value of a configuration property: the value's text lives in Description,
' and the owning property is referenced by PropertyId. The property object is either built lazily
' from that id or assigned directly. Before this value is saved, a modified cached property is
' saved first and its id is copied back into PropertyId. Display helpers combine the property's
' description with the value text.
Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' Entity class that maps to the dbo.PropertiesValues table
''' </summary>
Public Class PropertyValueEntity
  Inherits GenericEntity

#Region " Class Member Declarations "

  Protected Friend Const PROPERTIES_ENTITY_PropertyId As String = "PropertyId"

  ''' <summary>
  ''' Cached PropertyEntity; it is Nothing until the first read or assignment, and
  ''' InitializeEntityInternal clears it.
  ''' </summary>
  Private _ConfigurationProperty As PropertyEntity

#End Region ' Class Member Declarations

#Region " Entity Properties "

  Public Property PropertyEntityId() As Integer
    Get
      Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_PropertyId))
    End Get
    Set(ByVal Value As Integer)
      SetPropertyValue(PROPERTIES_ENTITY_PropertyId, Value)
    End Set
  End Property

  Public Property ConfigurationProperty() As PropertyEntity
    Get
      ' Builds the property from the stored PropertyId only when that value is not empty;
      ' otherwise the getter returns Nothing.
      If IsEmpty(_ConfigurationProperty) Then
        ' Load properyId from the database only if it is not already set

        Dim propertyId As Object = GetPropertyValue(PROPERTIES_ENTITY_PropertyId)

        If Not IsEmpty(propertyId) Then
          Dim id As Integer = AsInteger(propertyId, 0)
          _ConfigurationProperty = New PropertyEntity(id)
        End If
      End If
      Return _ConfigurationProperty
    End Get
    Set(ByVal Value As PropertyEntity)
      ' Assigning Nothing stores PropertyId 0 and drops any cached property object.
      If Value Is Nothing Then
        SetPropertyValue(PROPERTIES_ENTITY_PropertyId, 0)
        _ConfigurationProperty = Nothing
      Else
        SetPropertyValue(PROPERTIES_ENTITY_PropertyId, Value.Id)
        _ConfigurationProperty = Value
      End If

    End Set
  End Property

#Region " Other Properties "
  ''' <summary>
  ''' An alias for Description, which holds the value's text.
  ''' </summary>
  Public Property TextValue() As String
    Get
      Return Description
    End Get
    Set(ByVal Value As String)
      Description = Value
    End Set
  End Property

  Public ReadOnly Property ActualValue() As Object
    Get
      Dim result As Object
      ' Returns the text when Description is not empty, and an empty string otherwise, so the
      ' result is never Nothing.
      If Not IsEmpty(Description) Then
        result = TextValue
      Else ' if only name is set
        result = String.Empty
      End If
      Return result
    End Get
  End Property

  Public ReadOnly Property PropertyName() As String
    Get
      Return ConfigurationProperty.Description
    End Get
  End Property

  Public ReadOnly Property DescriptionProperty() As String
    Get
      Dim result As String = String.Empty
      If Not IsEmpty(ConfigurationProperty.Description) Then
        ' For example, a property description of Color and a value of Red give "Color:Red". An
        ' empty property description gives an empty result even when the value has text.
        result = ConfigurationProperty.Description + ":" + Description
      End If
      Return result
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
  Public ReadOnly Property HasActivity() As Boolean
    Get
      ' True exactly when CanDelete reports that the value cannot be deleted.
      Return Not CanDelete()
    End Get
  End Property

  Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
    Get
      Return GenericDBManager.EntityType.PropertyValueEntity
    End Get
  End Property
  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_PropertyValues_LoadById"
    End Get
  End Property
  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_PropertyValues_Set"
    End Get
  End Property
  Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
    Get
      Return "stp_PropertyValues_CanDelete"
    End Get
  End Property


#End Region

#Region " Implementation of Abstract Base Class Methods "


  Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
    _ConfigurationProperty = Nothing
    Return True
  End Function

  Protected Overrides Function PreUpdateInternal() As Boolean
    ' Uses the cached field, not the getter, so no property is loaded here. A modified cached
    ' property is saved first, so the Id written back as PropertyId is the saved one.
    Dim config As GenericEntity = _ConfigurationProperty
    If Not IsEmpty(config) Then
      If config.IsModified Then
        config.Update()
        ' make sure it is set in the Property Table
        SetPropertyValue(PROPERTIES_ENTITY_PropertyId, config.Id)
      End If

    End If

    Return True
  End Function

  Protected Overrides Function PostUpdateInternal() As Boolean

    Return True
  End Function

  Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays

    AddLockedDatum(lda, Me)
    ' The cached property, if any, is locked together with this value.
    Dim config As GenericEntity = _ConfigurationProperty
    AddLockedDatum(lda, config)

    Return lda
  End Function

  Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
    ' No dependencies for this entity should prevent it from being deleted
    Return True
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

#Region "Commands"

  ''' <summary>
  ''' Sets this entity's own Id through SetId; the stored PropertyId value is left untouched.
  ''' </summary>
  Public Sub SetPropertyId(ByVal id As Integer)
    SetId(id)
  End Sub
#End Region

End Class
