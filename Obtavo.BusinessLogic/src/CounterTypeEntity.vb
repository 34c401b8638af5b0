' Counter type records, loaded and saved through the stp_Counters_Types procedures, with the rest
' of their behaviour inherited from GenericEntity; CounterEntity builds one from its
' CounterTypeId.
Imports System
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class CounterTypeEntity
    Inherits GenericEntity
#Region "Constants"

    Protected Friend Const PROPERTIES_ENTITY_ScopeId As String = "ScopeId"
#End Region

#Region "Properties"

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CounterTypeEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Counters_Types_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Counters_Types_Set"
        End Get
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' There are no cached related objects to reset, so initialisation simply succeeds.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Only this entity itself is put on the update lock list; no related entity is locked with it.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

End Class
