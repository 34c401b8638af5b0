' Defines two persisted entity types on GenericEntity: a wizard state type that holds a
' completed-runs counter, and a wizard step with sequence, text fields, comma-joined load
' arguments, child steps and a parent step. Each class tells the base class its entity type id and
' its load and update stored procedure names through overrides. Property values are read and
' written through GetPropertyValue and SetPropertyValue under the string keys declared as
' constants. A step's child collection and parent step are built lazily on first read and then
' cached, and each class adds only itself to the update lock list.
#Region "Imports statements"

Imports Obtavo.Common
Imports Obtavo.DataAccess
#End Region

'=====================================================================
Public Class WizardStateTypeEntity
    Inherits GenericEntity

#Region "Entity properties collection"

    ' Custom entity properties
    Public Const PROPERTIES_ENTITY_CompletedRuns As String = "CompletedRuns"

#End Region

#Region "Entity property accessors"

    ' Custom entity properties
    Public Property CompletedRuns() As Integer
        Get
            ' The stored value is passed through AsInteger, so callers always receive an Integer.
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_CompletedRuns))
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_CompletedRuns, value)
        End Set
    End Property

#End Region

#Region "GenericEntity members"

    ''' <summary>
    ''' The base class receives this value through the override to identify the entity's type.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardStateTypeEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Wizard_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Wizard_Set"
        End Get
    End Property

#End Region

#Region "GenericEntity methods"

#Region "Constructors"

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

#End Region

#Region "Initialization methods"

    ''' <summary>
    ''' No extra initialization is done, so construction by id never fails at this step.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

#End Region

#Region "Insert/Update/Delete methods"

    ''' <summary>
    ''' Only this entity is added to the lock list, and the same list object that was passed in is
    ''' returned.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

#End Region

#End Region

End Class

'=====================================================================
Public Class WizardStepEntity
    Inherits GenericEntity

    ' Member variables

    Protected Friend PROPERTIES_COLLECTION_Steps As String = "WizardStepEntity.Steps"
    ''' <summary>
    ''' Holds the parent step once it has been built by the getter or supplied to the setter.
    ''' </summary>
    Private _ParentStep As WizardStepEntity
#Region "Entity properties collection"

    ' Custom entity properties
    Public Const PROPERTIES_ENTITY_Sequence As String = "Sequence"
    Public Const PROPERTIES_ENTITY_Instructions As String = "Instructions"
    Public Const PROPERTIES_ENTITY_Pane As String = "Pane"
    Public Const PROPERTIES_ENTITY_LoadArgs As String = "LoadArgs"
    Public Const PROPERTIES_ENTITY_Help As String = "Help"
    Public Const PROPERTIES_ENTITY_ParentStepId As String = "ParentStepId"

#End Region

#Region "Entity property accessors"

    ' Custom entity collections
    Public ReadOnly Property Steps() As WizardStepEntityCollection
        Get
            Dim collectionName As String
            ' The per-entity collection name is derived from the shared key, so each step keeps
            ' and caches its own child list.
            collectionName = GetCollectionName(PROPERTIES_COLLECTION_Steps)

            Dim p As WizardStepEntityCollection
            p = GetCollection(collectionName)

            ' The database is queried only while no cached collection exists. The stored procedure
            ' takes this step's Id, and the dataset plus the group guids retrieved at index 0 go
            ' to the collection, which is owned by this step. Caching it afterwards means later
            ' reads skip the query.
            If IsEmpty(p) Then
                Dim dbProxy As GenericDBManager
                dbProxy = Database()
                dbProxy.CreateCommand("stp_Wizard_GetSteps")
                dbProxy.AddParameter("Id", Id)
                Dim cds As CommonDataSet
                cds = dbProxy.ExecuteDataSet()
                Dim groupGuids As String
                groupGuids = dbProxy.RetrieveGroupGuids(0)

                p = New WizardStepEntityCollection(Me, cds, Nothing, Nothing, Nothing, Nothing, Nothing, groupGuids)

                Me.SetCollection(collectionName, p)
            End If

            Return p
        End Get
    End Property

    ' Custom entity properties
    Public Overrides Property Sequence() As Object
        Get
            ' A missing or empty value reads as 0.
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Sequence), 0)
        End Get
        Set(ByVal value As Object)
            Dim valueL As Object = value
            ' Empty values are stored as they are rather than converted, so a blank sequence stays
            ' blank in storage while the getter still reports 0.
            If Not IsEmpty(valueL) Then
                valueL = AsInteger(valueL)
            End If
            SetPropertyValue(PROPERTIES_ENTITY_Sequence, valueL)
        End Set
    End Property

    Public Property Instructions() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Instructions))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Instructions, value)
        End Set
    End Property

    Public Property Pane() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Pane))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Pane, value)
        End Set
    End Property

    Public Property LoadArgs() As String()
        Get
            Dim result As String()
            Dim s As String = AsString(GetPropertyValue(PROPERTIES_ENTITY_LoadArgs))
            Dim index As Integer
            ' Splitting on commas turns "a,{NULL},b" into {"a", Nothing, "b"} after the loop
            ' below, and an empty stored value yields a single empty-string element.
            result = s.Split(","c)
            For index = 0 To result.Length - 1
                If String.Compare(result(index), "{NULL}") = 0 Then
                    result(index) = Nothing
                End If
            Next
            Return result
        End Get
        Set(ByVal value As String())
            ' A Nothing element is written as {NULL}, so that element reads back as Nothing.
            Dim parts As String() = CType(value.Clone(), String())
            Dim index As Integer
            For index = 0 To parts.Length - 1
                If parts(index) Is Nothing Then
                    parts(index) = "{NULL}"
                End If
            Next
            SetPropertyValue(PROPERTIES_ENTITY_LoadArgs, String.Join(",", parts))
        End Set
    End Property

    Public Property Help() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Help))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Help, value)
        End Set
    End Property

    Public Property ParentStep() As WizardStepEntity
        Get
            ' The parent is built only when nothing is cached, and only for a stored id above 0,
            ' so a missing id (read as 0) or -1 returns Nothing. Once cached, the object is reused
            ' even if ParentStepId is later changed through SetPropertyValue directly.
            If _ParentStep Is Nothing Then
                Dim parentStepId As Integer
                parentStepId = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ParentStepId), 0)
                If parentStepId > 0 Then
                    ' The Protected Friend id constructor is used here to create the parent from
                    ' its stored id.
                    _ParentStep = New WizardStepEntity(parentStepId)
                End If
            End If
            Return _ParentStep

        End Get
        Set(ByVal value As WizardStepEntity)
            ' Setting Nothing stores -1, which the getter treats as no parent. This setter writes
            ' the id and replaces any cached _ParentStep.
            Dim stepId As Integer = -1
            If Not value Is Nothing Then
                ' The parent's Id is taken as it is at the time of the call.
                stepId = value.Id
            End If
            SetPropertyValue(PROPERTIES_ENTITY_ParentStepId, stepId)
            _ParentStep = value
        End Set
    End Property

#End Region

#Region "GenericEntity members"

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardStepEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            ' Steps are loaded by their id through this procedure, which is separate from the
            ' wizard-level load procedure.
            Return "stp_WizardStep_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WizardStep_Set"
        End Get
    End Property

#End Region

#Region "GenericEntity methods"

#Region "Constructors"

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

#End Region

#Region "Initialization methods"

    ''' <summary>
    ''' Always reports success without loading anything further.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

#End Region

#Region "Insert/Update/Delete methods"

    ''' <summary>
    ''' Locks only this step. Its child steps and parent step are not added to the lock list.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

#End Region

#End Region

End Class
