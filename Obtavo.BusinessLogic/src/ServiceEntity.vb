' Represents a service with a price and a service type, optionally linked to a base service whose
' value, name and type it exposes. The base service is looked up on first read and cached. On
' save, only a loaded, already stored base service is updated and linked through
' stp_BaseService_Set. Type names, uniqueness checks and locks all go through the current user's
' current owner and its manager, so they need a logged-in user with an owner.
Imports System.Data

Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager

Public Class ServiceEntity
    Inherits GenericManagedEntity

#Region "Declaration"
    Protected Friend Const PROPERTIES_ENTITY_ServiceTypeId As String = "ServiceTypeId"
    Protected Friend Const PROPERTIES_ENTITY_Price As String = "Price"
    Protected Friend Const PROPERTIES_ENTITY_TypeName As String = "ServiceTypeName"
    ''' <summary>
    ''' Cached base service, filled by the BaseService getter or setter; saving and locking read
    ''' this field directly, without triggering the lookup.
    ''' </summary>
    Private _BaseService As ServiceEntity
    Private Const FIELD_Id As String = "ServiceTypeId"
    Private Const FIELD_Name As String = "ServiceTypeName"
    Private Const FIELD_Description As String = "Description"
    Private Const FIELDS_ManagerId As String = "ManagerId"
#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub

    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Same key as PROPERTIES_ENTITY_ServiceTypeId.
    ''' </summary>
    Public Property ServiceTypeId() As Integer
        Get
            Return AsInteger(GetPropertyValue(FIELD_Id))
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(FIELD_Id, Value)
        End Set
    End Property

    ''' <summary>
    ''' Backed by the Price property; an empty price reads as 0.
    ''' </summary>
    Public Property Value() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Price), 0D)
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Price, value)
        End Set
    End Property

    ''' <summary>
    ''' Reading any Base property triggers the base-service lookup when none is cached; with no
    ''' linked service, these read from an empty entity.
    ''' </summary>
    Public ReadOnly Property BaseValue() As Decimal
        Get
            Return AsDecimal(BaseService.Value, 0D)
        End Get
    End Property

    Public ReadOnly Property BaseName() As String
        Get
            Return AsString(BaseService.Name)
        End Get
    End Property

    Public ReadOnly Property BaseType() As String
        Get
            Return AsString(BaseService.ServiceTypeName)
        End Get
    End Property

    ''' <summary>
    ''' The stored ServiceTypeName value, as opposed to ServiceTypeName, which looks the name up by
    ''' ServiceTypeId.
    ''' </summary>
    Public Property TypeName() As String
        Get
            Return AsString(GetPropertyValue(FIELD_Name))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(FIELD_Name, value)
        End Set
    End Property

    ''' <summary>
    ''' Asks stp_Service_GetBaseService for the linked id; 0 gives a new unloaded ServiceEntity.
    ''' Either result is cached, so the query runs once per instance.
    ''' </summary>
    Public Property BaseService() As ServiceEntity
        Get
            If IsEmpty(_BaseService) Then
                Dim db As GenericDBManager
                Dim serviceId As Integer
                db = Database
                db.CreateCommand("stp_Service_GetBaseService")
                db.AddParameter("Id", Me.Id)
                serviceId = db.ExecuteScalar
                _BaseService = New ServiceEntity
                If serviceId <> 0 Then
                    _BaseService.Load(serviceId)
                End If
            End If
            Return _BaseService
        End Get
        Set(ByVal Value As ServiceEntity)
            _BaseService = Value
        End Set
    End Property

    ''' <summary>
    ''' Searches the manager's service types in order for the first whose Id equals ServiceTypeId.
    ''' Returns Nothing when the list is Nothing or no type matches; the list is fetched again on
    ''' every read.
    ''' </summary>
    Public ReadOnly Property ServiceTypeName() As String
        Get
            Dim name As String
            Dim aServiceType As ServiceType
            Dim services As ArrayList

            name = Nothing
            services = ServiceType.GetServiceTypes(UserEntity.CurrentUser.CurrentOwner.Manager)
            If Not services Is Nothing Then
                Dim i As Integer = 0
                While name Is Nothing AndAlso i < services.Count
                    aServiceType = CType(services(i), ServiceType)
                    If aServiceType.Id = ServiceTypeId Then
                        name = AsString(aServiceType.Name)
                    End If
                    i += 1
                End While
            End If
            Return name
        End Get
    End Property
#End Region

#Region "Overridden Functions"
    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.ServiceEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Services_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Services_Set"
        End Get
    End Property

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim db As GenericDBManager
        Dim manager As GenericEntity
        db = Database

        ' Uses the field rather than the property, so a save never starts the base-service lookup.
        manager = _BaseService
        ' Only a loaded base service is linked: BaseService gives a new empty service when there is none
        ' (the grid reads BaseName), and that one is not saved.
        If Not IsEmpty(manager) AndAlso Not manager.IsNew Then
            manager.Update(False)
            ' Call the associate table stored procedure

            db.CreateCommand("stp_BaseService_Set")
            db.AddParameter("SourceId", Me.Id)
            db.AddParameter("TargetId", manager.Id)
            db.ExecuteScalar()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Supplies the uniqueness-check values: ManagerId comes from the current owner's manager and
    ''' Name from this service, so names are checked per manager; other parameters go to the base
    ''' class.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case FIELDS_ManagerId
                Return UserEntity.CurrentUser.CurrentOwner.Manager.Id
            Case PROPERTIES_COMMON_Name
                Return Me.Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        Dim entity As GenericEntity

        ' The cached base service is the one PostUpdateInternal may update, so it joins the lock
        ' list.
        entity = _BaseService
        Me.AddLockedDatum(lda, entity)
        ' As ManufacturerEntity does with its owner's list: the manager's services group is locked as well, so
        ' the save marks its cached list dirty and the next read of it shows the new service.
        Me.AddLockedGroupsDatum(lda, UserEntity.CurrentUser.CurrentOwner.Manager.Services)

        Return lda
    End Function

#End Region

End Class
