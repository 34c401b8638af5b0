' Represents a wizard with an ordered list of steps, a current step and a completion state, loaded
' and saved through the Wizard stored procedures. Steps is loaded once and kept in the base class
' collection store, and CurrentStep builds a step entity from the stored CurrentStepId. NextStep
' combines the two by finding the current step's position in Steps and returning the step after
' it.
Imports Microsoft.VisualBasic
Imports Obtavo.Common
Imports Obtavo.DataAccess
Public Class WizardEntity
    Inherits GenericEntity

#Region " Properties "

#Region " Public Constants "

    Public Const PROPERTIES_ENTITY_CompletionState As String = "CompletionState"

    Public Const PROPERTIES_WIZARD_CurrentStepId As String = "CurrentStepId"

    ''' <summary>
    ''' An instance field rather than a constant; GetCollectionName turns it into the key under
    ''' which the steps collection is cached.
    ''' </summary>
    Protected Friend PROPERTIES_COLLECTION_Steps As String = "WizardEntity.Steps"
    Public ReadOnly Property Steps() As WizardStepEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_Steps)
            Dim collection As WizardStepEntityCollection = CType(Me.GetCollection(collectionName), WizardStepEntityCollection)
            ' The steps are fetched from the database only when nothing is cached under that name,
            ' and SetCollection stores the result so later reads reuse it.
            If IsEmpty(collection) Then
                Dim db As GenericDBManager = Database
                db.CreateCommand("stp_Wizard_GetSteps")
                db.AddParameter("Id", Me.Id)

                Dim ds As CommonDataSet = db.ExecuteDataSet()
                Dim groupGuids As String = db.RetrieveGroupGuids(0)
                collection = New WizardStepEntityCollection(Me, ds, Nothing, Nothing, Nothing, Nothing, Nothing, groupGuids)
                SetCollection(collectionName, collection)
            End If
            Return collection
        End Get
    End Property

#End Region


    Private _CurrentStep As WizardStepEntity

    Public Property CurrentStep() As WizardStepEntity
        Get
            ' A missing CurrentStepId reads as 0; a new WizardStepEntity is built on every read,
            ' so two reads return different objects.
            Dim stepId As Integer = AsInteger(GetPropertyValue(PROPERTIES_WIZARD_CurrentStepId), 0)

            _CurrentStep = New WizardStepEntity(stepId)
            Return _CurrentStep
        End Get
        Set(ByVal Value As WizardStepEntity)
            ' Assigning Nothing stores -1 as the step id, not 0 and not an empty value.
            Dim newStepId As Integer = -1

            If Not Value Is Nothing Then
                newStepId = Value.Id
            End If

            SetPropertyValue(PROPERTIES_WIZARD_CurrentStepId, newStepId)
        End Set
    End Property

    Public ReadOnly Property NextStep() As WizardStepEntity
        Get
            Dim wses As WizardStepEntityCollection = Me.Steps
            ' The position is looked up with the object that CurrentStep has just built. If
            ' IndexOf returns -1, the increment makes the index 0, so the first step is returned
            ' when the list is not empty.
            Dim index As Integer = wses.IndexOf(Me.CurrentStep)
            index += 1
            Dim result As WizardStepEntity = Nothing
            ' Past the last step, for example index 3 in a list of 3 steps, result stays Nothing.
            If index < wses.Count Then
                result = wses.Item(index)
            End If

            Return result
        End Get
    End Property


    ''' <exclude/>
    Public Property CompletionState() As Integer
        Get
            ' Return the property value of CompletionState.  
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_CompletionState))
        End Get
        Set(ByVal value As Integer)
            ' Stored as a plain Integer; no range of values is checked here.
            SetPropertyValue(PROPERTIES_ENTITY_CompletionState, value)
        End Set
    End Property

#Region " Protected Properties "

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Wizard_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Wizard_Set"
        End Get
    End Property

#End Region ' Protected Properties

#End Region ' Properties

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

#End Region ' Constructors

#Region " Methods "

#Region " Protected Methods "

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Only the wizard itself is locked; its steps are not added to the list.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)

        Return lda
    End Function

#End Region ' Protected Methods

#End Region ' Methods

End Class ' WizardEntity
