' Represents one option of a wizard choice, holding a SequenceNumber and loaded and saved through
' the WizardChoiceOption stored procedures.
Imports Microsoft.VisualBasic
Imports Obtavo.Common
Imports Obtavo.DataAccess
Public Class WizardChoiceOptionEntity
    Inherits GenericEntity

#Region " Properties "

#Region " Public Constants "

    Public Const PROPERTIES_ENTITY_SequenceNumber As String = "SequenceNumber"

#End Region 'Public Constants

    ''' <exclude/>
    Public Property SequenceNumber() As Integer
        Get
            ' Return the property value of SequenceNumber.  
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_SequenceNumber))
        End Get
        Set(ByVal value As Integer)
            ' The number is stored as given; this class does not check that numbers are unique or
            ' consecutive.
            SetPropertyValue(PROPERTIES_ENTITY_SequenceNumber, value)
        End Set
    End Property

#Region " Protected Properties "

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardChoiceOptionEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_WizardChoiceOption_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WizardChoiceOption_Set"
        End Get
    End Property

#End Region ' Protected Properties

#End Region ' Properties

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Loading by id is limited to this assembly and derived classes, as WizardChoiceEntity does
    ''' for its DefaultOption.
    ''' </summary>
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
    ''' Locks only this option itself during an update.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)

        Return lda
    End Function

#End Region ' Protected Methods

#End Region ' Methods

End Class ' WizardChoiceOptionEntity
