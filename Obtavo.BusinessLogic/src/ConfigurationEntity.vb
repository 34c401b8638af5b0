' Represents a stored configuration: a set of property values tied to a holder entity and a
' property set, loaded with stp_Configuration_LoadById and saved with stp_Configuration_Set. The
' holder and the property set are cached in fields and resolved lazily from the stored HolderId
' and PropertySetId. When no property set id is stored, the first set of the holder item's
' category is used. PreUpdateInternal writes the property set first so its id can be stored.
' PostUpdateInternal writes the value collection and drops the shared per-property-set list that
' GetIdenticalConfigurations reuses.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class ConfigurationEntity
    Inherits GenericEntity
    Implements IHolder

    Protected Friend Const PROPERTIES_ENTITY_PropertySetId As String = "PropertySetId"
    Protected Friend Const PROPERTIES_ENTITY_HolderId As String = "HolderId"

    Protected Friend Const PROPERTIES_COLLECTION_PropertiesValues As String = "ConfigurationEntity.PropertiesValues"
    Protected Friend Const PROPERTIES_COLLECTION_PropertySet_Configurations As String = "ConfigurationEntity.PropertySetConfigurations"

    Protected Friend Overloads Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ConfigurationEntity
        End Get
    End Property

    Private _PropertySet As PropertySetEntity
    Private _Holder As GenericEntity
    ''' <summary>
    ''' Shared by all instances: the property set id of the configurations currently held in the
    ''' shared cached list, which tells GetIdenticalConfigurations when to reload.
    ''' </summary>
    Private Shared _ConfigurationsPropertySetId As Integer

#Region "   Constructors    "
    ''' <summary>
    ''' Setting the holder also derives the property set from it, so a configuration built this way
    ''' needs no stored PropertySetId.
    ''' </summary>
    Public Sub New(ByVal holder As GenericEntity)
        MyBase.New()
        SetHolder(holder)
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal id As Integer, ByVal holder As GenericEntity)
        MyBase.New(id)
        SetHolder(holder)
    End Sub

#End Region

#Region "   Properties  "

    ''' <summary>
    ''' Runs stp_Configuration_HasActivity for this id on every read, with nothing cached, and
    ''' reports True for any result above zero.
    ''' </summary>
    Public ReadOnly Property HasActivity() As Boolean

        Get
            Dim gdbm As GenericDBManager = Me.Database

            gdbm.CreateCommand("stp_Configuration_HasActivity")
            gdbm.AddParameter("Id", Me.Id)

            ' when scalar is executed, the first column of the first row is returned
            Dim activity As Integer = AsInteger(gdbm.ExecuteScalar)

            If activity > 0 Then
                Return True
            Else
                Return False
            End If
        End Get

    End Property

    ''' <summary>
    ''' Loaded once by configuration id, with the value id passed as DBNull, and kept in the named
    ''' collection store. The collection carries the save procedure and parameter names that
    ''' PostUpdateInternal relies on when it writes the values back.
    ''' </summary>
    Public ReadOnly Property PropertiesValues() As PropertyValueEntityCollection
        Get
            Dim ColName As String = GetCollectionName(PROPERTIES_COLLECTION_PropertiesValues)
            Dim col As GenericEntityCollection = GetCollection(ColName)
            If IsEmpty(col) Then
                Dim gdbm As GenericDBManager = Me.Database


                gdbm.CreateCommand("stp_PropertyValues_LoadById")
                gdbm.AddParameter("Id", DBNull.Value)
                gdbm.AddParameter("ConfigurationId", Me.Id)

                Dim cds As CommonDataSet = gdbm.ExecuteDataSet(GenericDBManager.ExecuteState.Flat)
                Dim dbGrpGuid As String = gdbm.RetrieveGroupGuids(0)

                col = New PropertyValueEntityCollection(Me, cds, Nothing, _
                                       "stp_Configuration_SetPropertyValues", "EntityId", "AddIds", "DeleteIds", _
                                       dbGrpGuid)

                SetCollection(ColName, col)
            End If
            Return CType(col, PropertyValueEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Returns the cached set if there is one; otherwise builds one from the stored PropertySetId,
    ''' or lets InitializePropertySet fall back to the holder. Example: with no stored id and an
    ''' ItemEntity holder, the result is that item's Category.PropertySets.Item(0); a holder of any
    ''' other type gives Nothing.
    ''' </summary>
    Public Property PropertySet() As PropertySetEntity
        Get
            Dim ps As PropertySetEntity = _PropertySet

            If IsEmpty(ps) Then
                Dim oPsId As Object = GetPropertyValue(PROPERTIES_ENTITY_PropertySetId)

                If Not IsEmpty(oPsId) Then
                    Dim psId As Integer = AsInteger(oPsId, 0)
                    ps = New PropertySetEntity(psId)
                End If
                InitializePropertySet(ps)
                ps = _PropertySet
            End If
            Return ps
        End Get

        Set(ByVal Value As PropertySetEntity)
            ' Only the id goes into the property bag; the object itself is cached.
            Dim oPs As Object = ExtractIdForProperty(Value)
            Me.SetPropertyValue(PROPERTIES_ENTITY_PropertySetId, oPs)
            _PropertySet = Value
        End Set
    End Property

    Public ReadOnly Property PropertiesDescriptionString() As String
        Get
            Return MyBase.Description
        End Get
    End Property
#End Region

#Region "   Public Functions    "

#Region "       IHolder         "

    Public ReadOnly Property HolderId() As Integer Implements IHolder.HolderId
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_HolderId), 0)
        End Get
    End Property

    ''' <summary>
    ''' When HolderId is 0 the field stays Nothing, so the lookup repeats on each read; otherwise
    ''' EntityFactory builds the entity once and it is cached.
    ''' </summary>
    Public ReadOnly Property Holder() As GenericEntity Implements IHolder.Holder
        Get
            Dim ge As GenericEntity = _Holder

            If IsEmpty(ge) Then
                Dim id As Integer = HolderId
                If id <> 0 Then
                    Dim ef As New EntityFactory
                    ge = ef.CreateEntity(id)
                End If
                _Holder = ge
            End If
            Return ge
        End Get
    End Property

#End Region
#End Region

    ''' <summary>
    ''' The owner's empty configuration gives an empty string. Otherwise each comma-separated part
    ''' of Description is trimmed and the parts are joined with line breaks, e.g. "Red, XL ,Cotton"
    ''' gives three lines. A first part that trims to empty leaves the result empty, so the next
    ''' part is added without a break.
    ''' </summary>
    Public ReadOnly Property MultyLinedConfigurationDescription() As String
        Get
            Dim retString As String = String.Empty
            If Not Me.Id = OwnerEntity.CurrentOwner.EmptyConfiguration.Id Then


                Dim arrDesc As String() = Me.Description.Split(CType(",", Char))


                If arrDesc.Length > 0 Then
                    For Each txt As String In arrDesc
                        If retString = String.Empty Then
                            retString &= txt.Trim
                        Else
                            retString &= System.Environment.NewLine & txt.Trim
                        End If
                    Next
                End If
            End If

            Return retString
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Configuration_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Configuration_Set"
        End Get
    End Property

    ''' <summary>
    ''' Drops the cached holder and property set so that they are resolved again from the freshly
    ''' loaded stored ids.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean

        _Holder = Nothing
        _PropertySet = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Locks this configuration and its cached property set, read from the field so nothing is
    ''' loaded here. It also locks the group of the shared configurations list kept under the fixed
    ''' collection name.
    ''' </summary>
    Protected Overloads Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)

        Dim ps As PropertySetEntity = _PropertySet

        Me.AddLockedDatum(lda, ps)
        Dim ColName As String = GetCollectionName(PROPERTIES_COLLECTION_PropertySet_Configurations)

        Dim psConfCol As GenericEntityCollection = GetEntityCollection(ColName)

        AddLockedGroupsDatum(lda, psConfCol)

        Return lda
    End Function

    ''' <summary>
    ''' HolderId joins the base exclusion list, so it is excluded wherever the base class applies
    ''' that list.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim retList As ArrayList = MyBase.GetParametersExcludeList()
        Dim oExcludes() As String = {PROPERTIES_ENTITY_HolderId}
        retList.AddRange(oExcludes)
        Return retList
    End Function

    ''' <summary>
    ''' A new or changed property set is written first so it has its final id. It is then reassigned
    ''' so that the setter stores that id in PropertySetId.
    ''' </summary>
    Protected Overrides Function PreUpdateInternal() As Boolean
        Dim ps As PropertySetEntity = Me.PropertySet

        If Not IsNull(ps) Then
            If ps.IsNew OrElse ps.IsModified Then
                ps.Update()
                Me.PropertySet = ps
            End If
        End If
    End Function

    ''' <summary>
    ''' After the values are written, the shared configurations list is cleared so the next
    ''' GetIdenticalConfigurations call reloads it with current data.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean

        UpdateCollection(PROPERTIES_COLLECTION_PropertiesValues)
        ClearCollection(PROPERTIES_COLLECTION_PropertySet_Configurations, True)

        Return True
    End Function


    ''' <summary>
    ''' The holder must be set first, because passing Nothing makes InitializePropertySet read
    ''' Holder.
    ''' </summary>
    Private Sub SetHolder(ByVal holder As GenericEntity)
        _Holder = holder
        InitializePropertySet(Nothing)
    End Sub

    ''' <summary>
    ''' A set that is passed in is kept as given. Nothing becomes the holder category's first
    ''' property set when the holder is an ItemEntity, and otherwise stays Nothing.
    ''' </summary>
    Private Sub InitializePropertySet(ByVal ps As PropertySetEntity)
        'refreshes the PropertySet reference  according to the  holder
        If ps Is Nothing Then
            Dim g As GenericEntity = Holder
            If g IsNot Nothing AndAlso TypeOf g Is ItemEntity Then
                Dim crrItem As ItemEntity = CType(g, ItemEntity)
                Dim crrcategory As CategoryEntity = crrItem.Category

                ps = crrcategory.PropertySets.Item(0)

            End If

        End If
        ' When a PropertySet is not a structural part of a riding (configurable) 
        ' ConfigEntity  MUST be set "MANUALY" 
        _PropertySet = ps
    End Sub

    ''' <summary>
    ''' Returns the first configuration in the shared list whose values match the given one's, or
    ''' Nothing. The list is cached under one fixed name and is reloaded after PostUpdateInternal
    ''' clears it or when the configuration's property set is another than the cached list's.
    ''' </summary>
    Public Shared Function GetIdenticalConfigurations(ByVal configuration As ConfigurationEntity) As ConfigurationEntity

        Dim identicalConfiguration As ConfigurationEntity = Nothing

        Dim colname As String = GetCollectionName(PROPERTIES_COLLECTION_PropertySet_Configurations)
        Dim configurationCol As GenericEntityCollection = GetEntityCollection(colname)

        ' The list is reloaded when none is cached or when it belongs to another property set id.
        ' The id is recorded after loading, so the next call for the same set reuses the list.
        If IsNull(configurationCol) OrElse _ConfigurationsPropertySetId <> configuration.PropertySet.Id Then
            Dim gdbm As GenericDBManager = GenericDBManager.CreateDBManager
            gdbm.CreateCommand("stp_Configuration_LoadById")
            gdbm.AddParameter("@PropertySetId", configuration.PropertySet.Id)
            Dim cds As CommonDataSet = gdbm.ExecuteDataSet()
            Dim dbgrpguid As String = gdbm.RetrieveGroupGuids(0)
            configurationCol = New ConfigurationEntityCollection(Nothing, cds, Nothing, _
                                                Nothing, Nothing, Nothing, Nothing, dbgrpguid)
            GenericEntity.SetEntityCollection(colname, configurationCol)
            _ConfigurationsPropertySetId = configuration.PropertySet.Id
        End If


        Dim index As Integer = 0
        Dim found As Boolean = False
        Dim config As ConfigurationEntity = Nothing
        ' Stops at the first match; index advances only on a mismatch.
        Do Until found OrElse index >= configurationCol.Count

            config = CType(configurationCol.Item(index), ConfigurationEntity)
            ' Counts must be equal, and then every candidate value must be contained in the given
            ' configuration's values. Example: {A,B} against {B,A} matches, while {A,B} against
            ' {A,B,C} fails on the count.
            Dim identical = (config.PropertiesValues.Count = configuration.PropertiesValues.Count)

            If identical Then
                For Each pv As PropertyValueEntity In config.PropertiesValues
                    identical = identical AndAlso configuration.PropertiesValues.Contains(pv)
                Next
            End If

            If identical Then
                identicalConfiguration = config
                found = True
            Else
                index = index + 1
            End If
        Loop

        Return identicalConfiguration

    End Function


End Class
