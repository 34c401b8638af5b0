' Stores a description record attached to a holder entity, keeping the holder's id and a described
' entity type in the base class's property bag. Every constructor ends in InitializeHolder, either
' with a holder passed in or one rebuilt by EntityFactory from the stored HolderId. The
' description type is cached in a field, filled lazily from storage, and defaults to ItemEntity
' before an update. Updates lock the current owner's item-description group, and deletion is
' allowed only when no item row refers to this description.
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager


Public Class DescriptionEntity
    Inherits GenericEntity
    Implements IHolder

    '-- Properties

    Private _Holder As GenericEntity
    Protected Friend Const PROPERTIES_ENTITY_DescriptionEntityTypeId As String = "DescriptionEntityTypeId"
    ''' <summary>
    ''' Cache behind DescriptionEntityType. InitializeEntityInternal sets it to 0, and the getter
    ''' re-reads storage while it equals EntityType.None.
    ''' </summary>
    Private _DescriptionEntityType As GenericDBManager.EntityType
    Protected Friend Const PROPERTIES_ENTITY_HolderId As String = "HolderId"
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Descriptions_LoadById"
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Descriptions_Set"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_Descriptions_CanDelete"
        End Get
    End Property
    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return EntityType.DescriptionEntity
        End Get
    End Property

    Public ReadOnly Property Holder() As GenericEntity Implements IHolder.Holder
        Get
            Return _Holder
        End Get
    End Property
    Public Property DescriptionEntityType() As GenericDBManager.EntityType
        Get
            ' Read from the stored DescriptionEntityTypeId while no type is cached, falling back
            ' to 0 when no value can be read.
            If _DescriptionEntityType = EntityType.None Then
                Dim dsType As EntityType = GetPropertyValue(PROPERTIES_ENTITY_DescriptionEntityTypeId)
                _DescriptionEntityType = AsInteger(dsType, 0)
            End If

            Return _DescriptionEntityType
        End Get
        Set(ByVal value As GenericDBManager.EntityType)
            ' Cache and stored value are set together, so a later save writes the same type the
            ' getter returns.
            _DescriptionEntityType = value
            SetPropertyValue(PROPERTIES_ENTITY_DescriptionEntityTypeId, value)
        End Set
    End Property

    Public ReadOnly Property HolderId() As Integer Implements IHolder.HolderId
        Get
            ' Returns 0 when no holder id is stored.
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_HolderId), 0)
        End Get
    End Property


    '-- Initialization and Update Methods

    '- Initialize Entity

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' Clears the holder and the cached type so that the type is read again from storage on
        ' next access.
        _Holder = Nothing
        _DescriptionEntityType = 0
        Return True
    End Function

    Private Sub InitializeHolder(ByVal currHolder As GenericEntity)
        ' currHolder must not be Nothing, because its Id is read at once. Its id is copied into
        ' HolderId so that New(id) can rebuild the holder later.
        _Holder = currHolder
        SetPropertyValue(PROPERTIES_ENTITY_HolderId, _Holder.Id)
    End Sub

    Protected Overrides Function PreUpdateInternal() As Boolean
        ' A description saved without a type is recorded as describing items.
        If DescriptionEntityType = EntityType.None Then
            DescriptionEntityType = EntityType.ItemEntity
        End If

    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        ' Only the current owner's item-description group is locked, whatever this description's
        ' holder is.
        Dim resources As GenericCollection = OwnerEntity.CurrentOwner.ItemsDescriptions
        AddLockedGroupsDatum(lda, resources)

        Return lda
    End Function

    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        ' For Id 7 the filter's string form selects item rows with DescriptionId 7. Any match
        ' blocks deletion.
        Dim FC As New FilterCondition("DescriptionId", FilterCondition.EqualityCondition.Equal, Id)
        Dim descriptions As DataTable = GenericEntity.GetPropertyTable(EntityType.ItemEntity)
        Return (descriptions.Select(AsString(FC)).Length = 0)
    End Function

    '-- Constructors

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)

        Dim ef As New EntityFactory
        ' The holder is rebuilt by EntityFactory from the HolderId stored on this entity.
        InitializeHolder(ef.CreateEntity(GetPropertyValue(PROPERTIES_ENTITY_HolderId)))
    End Sub
    Public Sub New(ByVal holder As GenericEntity)
        MyBase.New()
        InitializeHolder(holder)
    End Sub

    Public Sub New(ByVal id As Integer, ByVal holder As GenericEntity)
        MyBase.New(id)
        ' The passed holder replaces whatever HolderId was stored, and its id is written back.
        InitializeHolder(holder)
    End Sub

End Class
