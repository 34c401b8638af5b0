' Counter records for numbering, each with a prefix, a suffix, their separators and a next number,
' and each tied to a holder entity and a counter type. Properties read and write named values
' through GetPropertyValue and SetPropertyValue. CounterType and Holder are built on first read
' and cached in private fields, and InitializeEntityInternal clears the cached counter type so it
' is rebuilt from CounterTypeId. The shared GetCounters loads a scope's counters into a
' collection, and GetCounterText builds a display string for one number from a counter's affixes.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class CounterEntity
    Inherits GenericEntity
    Implements IHolder

#Region "Constants"
    ''' <summary>
    ''' Each constant is both the property key passed to GetPropertyValue and SetPropertyValue and,
    ''' as with HolderId in GetCounters, a stored-procedure parameter name. CounterTypeId and
    ''' CounterTypeName are Public so code outside the assembly can use them as keys.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_InitialNumber As String = "InitialNumber"
    Protected Friend Const PROPERTIES_ENTITY_NextNumber As String = "NextNumber"
    Protected Friend Const PROPERTIES_ENTITY_Prefix As String = "Prefix"
    Protected Friend Const PROPERTIES_ENTITY_Suffix As String = "Suffix"
    Protected Friend Const PROPERTIES_ENTITY_SuffixSeparator As String = "SuffixSeparator"
    Protected Friend Const PROPERTIES_ENTITY_PrefixSeparator As String = "PrefixSeparator"
    Protected Friend Const PROPERTIES_ENTITY_HolderId As String = "HolderId"
    Public Const PROPERTIES_ENTITY_CounterTypeId As String = "CounterTypeId"
    Protected Friend Const PROPERTIES_ENTITY_ShowLeadingZeroes As String = "ShowLeadingZeroes"
    Protected Friend Const PROPERTIES_ENTITY_MaxNumber As String = "MaxNumber"
    Protected Friend Const PROPERTIES_ENTITY_IsInUse As String = "IsInUse"
    Public Const PROPERTIES_ENTITY_CounterTypeName As String = "CounterTypeName"
#End Region

#Region "Properties"
    ''' <summary>
    ''' The number fields are held as strings, so InitialNumber, NextNumber and MaxNumber are not
    ''' checked for being numeric here.
    ''' </summary>
    Public Property InitialNumber() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_InitialNumber))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_InitialNumber, value)
        End Set
    End Property

    Public Property NextNumber() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_NextNumber))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_NextNumber, value)
        End Set
    End Property

    Public Property Prefix() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Prefix))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Prefix, value)
        End Set
    End Property

    Public Property Suffix() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Suffix))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Suffix, value)
        End Set
    End Property

    Public Property SuffixSeparator() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_SuffixSeparator))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_SuffixSeparator, value)
        End Set
    End Property

    Public Property PrefixSeparator() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_PrefixSeparator))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_PrefixSeparator, value)
        End Set
    End Property

    ''' <summary>
    ''' Cached counter type: Nothing until CounterType is first read, and reset to Nothing by
    ''' InitializeEntityInternal.
    ''' </summary>
    Private _CounterType As CounterTypeEntity
    Public ReadOnly Property CounterType() As CounterTypeEntity
        Get
            Dim entity As CounterTypeEntity = _CounterType
            If (entity Is Nothing) Then
                ' A missing CounterTypeId becomes 0, so a CounterTypeEntity with id 0 is still
                ' built and cached rather than Nothing being returned.
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_CounterTypeId), 0)
                entity = New CounterTypeEntity(id)
                _CounterType = entity
            End If
            Return entity
        End Get
    End Property

    Public ReadOnly Property CounterTypeDescription() As String
        Get
            ' Reading this forces the CounterType load when the type is not yet cached.
            Return CounterType.Description
        End Get
    End Property

    ''' <summary>
    ''' Cached holder entity. It stays empty while HolderId is 0, so every Holder read then repeats
    ''' the check.
    ''' </summary>
    Private _Holder As GenericEntity
    Public ReadOnly Property HolderId() As Integer Implements IHolder.HolderId
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_HolderId), 0)
        End Get
    End Property

    Public ReadOnly Property Holder() As GenericEntity Implements IHolder.Holder
        Get
            Dim entity As GenericEntity = _Holder
            Dim holderIdValue As Integer = HolderId

            ' Only an empty cache triggers a lookup. With HolderId 0 the factory is skipped, and
            ' the empty value is cached and returned.
            If IsEmpty(entity) Then
                If holderIdValue <> 0 Then
                    ' The holder is created from its id alone through EntityFactory, so its
                    ' concrete type is decided there and not here.
                    Dim factory As New EntityFactory
                    entity = factory.CreateEntity(holderIdValue)
                End If
                _Holder = entity
            End If
            Return entity
        End Get
    End Property

    Public Property ShowLeadingZeroes() As Boolean
        Get
            ' A missing value reads as True, so counters show leading zeroes unless the flag is
            ' stored as off.
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_ShowLeadingZeroes), True)
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(PROPERTIES_ENTITY_ShowLeadingZeroes, value)
        End Set
    End Property

    ''' <summary>
    ''' MaxNumber and IsInUse have no setter: they only arrive from the load procedure and are kept
    ''' out of saves by GetParametersExcludeList.
    ''' </summary>
    Public ReadOnly Property MaxNumber() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_MaxNumber))
        End Get
    End Property

    Public ReadOnly Property IsInUse() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_IsInUse))
        End Get
    End Property

    Public Property CounterTypeName() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_CounterTypeName))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_CounterTypeName, value)
        End Set
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CounterEntity
        End Get
    End Property

    ''' <summary>
    ''' stp_Counters_Load is also called directly by GetCounters to load many counters at once.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Counters_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Counters_Set"
        End Get
    End Property
#End Region

#Region "Methods"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Override this method in child classes if the child class has
    ''' additional properties that are not existing in the database table as field.
    ''' </summary>
    ''' <returns>An arraylist containing the id property and the properties
    ''' that should not be considered as existing in the database table used by the entity.</returns>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Function GetParametersExcludeList() As ArrayList
        ' Starting from the base list keeps the id and any base exclusions in place, and the three
        ' names are appended to it.
        Dim arItems As ArrayList = MyBase.GetParametersExcludeList()
        ' MaxNumber, IsInUse and CounterTypeName come back from the load procedure but are not columns
        ' of the counter table. Leaving them out of this list would send them as parameters to
        ' stp_Counters_Set.
        Dim items() As String = {PROPERTIES_ENTITY_MaxNumber, PROPERTIES_ENTITY_IsInUse, PROPERTIES_ENTITY_CounterTypeName}
        arItems.AddRange(items)
        Return arItems
    End Function

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    ''' <summary>
    ''' Clearing the cached type here makes the next CounterType read rebuild it from the current
    ''' CounterTypeId.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        _CounterType = Nothing
        Return True
    End Function

#End Region

#Region "Shared Methods"

    ''' <summary>
    ''' Joins prefix, prefix separator, number, suffix separator and suffix in that order. For
    ''' example, Prefix INV, PrefixSeparator -, Number 42, SuffixSeparator / and Suffix A give
    ''' INV-42/A, provided AsString renders 42 as 42. A new CounterEntity is constructed from
    ''' CounterId on every call.
    ''' </summary>
    Public Shared Function GetCounterText(ByVal CounterId As Integer, ByVal Number As Integer) As String
        Dim entity As New CounterEntity(CounterId)
        If entity Is Nothing Then
            Return ""
        End If
        Return entity.Prefix & entity.PrefixSeparator & AsString(Number) & entity.SuffixSeparator & entity.Suffix
    End Function

    ''' <summary>
    ''' Loads the counters for a scope, optionally narrowed to one holder. When holder is Nothing
    ''' the HolderId parameter is left out entirely, while ScopeId is always sent.
    ''' </summary>
    Public Shared Function GetCounters(ByVal scope As ModuleEntity.ModuleScope, ByVal holder As GenericEntity) As CounterEntityCollection
        Dim manager As GenericDBManager = GenericDBManager.CreateDBManager()
        Dim cds As CommonDataSet
        manager.CreateCommand("stp_Counters_Load")
        If Not holder Is Nothing Then
            manager.AddParameter(PROPERTIES_ENTITY_HolderId, holder.Id)
        End If
        manager.AddParameter("ScopeId", scope)
        cds = manager.ExecuteDataSet(GenericDBManager.ExecuteState.DoNotMergeSchemaToDataSet)

        ' The group GUIDs are read from the same manager after ExecuteDataSet, so this call must
        ' follow the execute. The GUID string is handed to the collection together with the
        ' dataset.
        Dim strGroupGuids As String = manager.RetrieveGroupGuids(0)

        Return New CounterEntityCollection( _
            Nothing, cds, Nothing, Nothing, Nothing, Nothing, Nothing, strGroupGuids)
    End Function

#End Region

End Class
