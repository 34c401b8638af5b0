' Represents a wizard choice with its default option, loaded and saved through the WizardChoice
' stored procedures. DefaultOption is looked up by a scalar query on first access and then cached.
Imports Microsoft.VisualBasic
Imports Obtavo.Common
Imports Obtavo.DataAccess
''' <summary>
''' Wizard Choice Entity
''' </summary>
''' <history>
''' </history>
Public Class WizardChoiceEntity
    Inherits GenericEntity

#Region " Properties "

    Private _DefaultOption As WizardChoiceOptionEntity
    Public ReadOnly Property DefaultOption() As WizardChoiceOptionEntity
        Get
            If IsEmpty(_DefaultOption) Then
                Dim db As GenericDBManager = Database
                db.CreateCommand("stp_WizardChoice_GetDefaultOption")
                db.AddParameter("Id", Me.Id)

                ' The scalar is the default option's id; an empty result leaves _DefaultOption as
                ' Nothing, so the property returns Nothing and the query runs again on the next
                ' access.
                Dim defaultId As Object = db.ExecuteScalar()

                If Not IsEmpty(defaultId) Then
                    ' The scalar is converted with CInt before AsInteger, so the 0 default only
                    ' applies if AsInteger rejects the converted value.
                    Dim result As Integer = AsInteger(CInt(defaultId), 0)
                    _DefaultOption = New WizardChoiceOptionEntity(result)
                End If

            End If
            Return _DefaultOption
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardChoiceEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_WizardChoice_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WizardChoice_Set"
        End Get
    End Property

#End Region ' Properties

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The id constructor is Protected Friend, which lets DefaultOption create an option entity by
    ''' id inside this assembly.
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
    ''' Only this entity is locked for an update; no related option is added to the list.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)

        Return lda
    End Function

#End Region ' Protected Methods

#End Region ' Methods

End Class ' WizardChoiceEntity
