' Represents a state or province row loaded and saved through the Addresses_States stored
' procedures. Updates send only the update id and the name, and the lock list holds just the
' entity itself. GetStates returns the states of one country, querying with the current user's
' credentials.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class StateEntity
    Inherits GenericEntity

#Region "OVERRIDABLE PROPERTIES AND METHODS IMPLEMENTATION"

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Addresses_States_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Addresses_States_Set"
        End Get
    End Property

    Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
        ' Only Id and Name are sent to stp_Addresses_States_Set; no other base property is added
        ' here.
        db.AddParameter("Id", UpdateId)
        db.AddParameter(PROPERTIES_COMMON_Name, MyBase.Name)
    End Sub

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.StateEntity
        End Get
    End Property

#End Region

#Region "Shared Functions"
    Public Shared Function GetStates(ByVal country As CountryEntity) As StateEntityCollection
        ' A missing country fails at once instead of reaching the query without a CountryId.
        If country Is Nothing Then Throw New ArgumentNullException("country")

        Dim currentUser As UserEntity = UserEntity.CurrentUser
        Dim db As GenericDBManager = GenericDBManager.CreateDBManager(currentUser.Name, currentUser.Password)

        db.CreateCommand("stp_Addresses_States_Load")
        ' Id is sent as DBNull alongside the CountryId, so no specific state id is requested.
        db.AddParameter("Id", DBNull.Value)
        db.AddParameter("CountryId", country.Id)
        Dim dtEntity As CommonDataSet = db.ExecuteDataSet()
        ' The collection is built with no owner, unlike the shipping method list, since
        ' StateEntity derives from GenericEntity rather than GenericOwnedEntity.
        Return New StateEntityCollection(Nothing, dtEntity, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Function
#End Region

    Public Sub New()
        'nothing here
    End Sub
    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        Return lda
    End Function

End Class
