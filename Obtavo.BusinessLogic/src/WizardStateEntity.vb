' Represents a wizard's state with a count of completed runs. It loads through stp_Wizard_Load and
' saves through stp_Wizard_Set, the same update procedure that WizardEntity uses.
Imports Microsoft.VisualBasic
Imports Obtavo.Common
Imports Obtavo.DataAccess
Public Class WizardStateEntity
    Inherits GenericEntity

#Region " Properties "

#Region " Public Constants "

    Public Const PROPERTIES_ENTITY_CompletedRuns As String = "CompletedRuns"

#End Region 'Public Constants

    ''' <exclude/>
    Public Property CompletedRuns() As Integer
        Get
            ' Return the property value of CompletedRuns.  
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_CompletedRuns))
        End Get
        Set(ByVal value As Integer)
            ' The count is stored as given; this class never increments it itself.
            SetPropertyValue(PROPERTIES_ENTITY_CompletedRuns, value)
        End Set
    End Property

#Region " Protected Properties "

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardStateEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Wizard_Load"
        End Get
    End Property

    ''' <summary>
    ''' Shares its update procedure with WizardEntity, so both entity types are written by the same
    ''' stored procedure.
    ''' </summary>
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
    ''' Locks only this state entity during an update.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)

        Return lda
    End Function

#End Region ' Protected Methods

#End Region ' Methods

End Class ' WizardStateEntity
