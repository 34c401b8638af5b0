Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' A reference number of a given reference type attached to a work order. It is loaded and
''' saved through the stp_References procedures.
''' </summary>
Public Class ReferenceEntity
    Inherits GenericOwnedEntity

    'Start of constant definitions -----------------------------------------------------------------
    Protected Friend Const PROPERTIES_ENTITY_ReferenceTypeId As String = "ReferenceTypeId"
    Protected Friend Const PROPERTIES_ENTITY_ReferenceNumber As String = "ReferenceNumber"
    Protected Friend Const PROPERTIES_ENTITY_OrderId As String = "OrderId"
    'End of constant definitions -------------------------------------------------------------------

    'Start of category definitions -----------------------------------------------------------------

    'End of category definitions -------------------------------------------------------------------

    'Start of variable definitions -----------------------------------------------------------------
    Private _WorkOrder As WorkOrderEntity
    'End of variable definitions -------------------------------------------------------------------

    'Start of property definitions -----------------------------------------------------------------

    'End of property definitions -------------------------------------------------------------------

    'Start of generic property overrides -----------------------------------------------------------
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ReferenceEntity
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_References_LoadById"
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_References_Set"
        End Get
    End Property

    'End of generic property overrides -------------------------------------------------------------

    Public Sub SetOrderId(ByVal id As Integer)
        ' OrderId is excluded from the update parameters, so this value is kept only in the
        ' property store.
        SetPropertyValue(PROPERTIES_ENTITY_OrderId, id)
    End Sub

    Public Property ReferenceNumber() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ReferenceNumber))
        End Get
        Set(ByVal value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ReferenceNumber, value)
        End Set
    End Property

    Public Property ReferenceType() As ReferenceTypeEntity
        Get
            Dim intReferenceTypeId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ReferenceTypeId), 0)
            ' A missing or zero type id yields Nothing. Setting an empty value stores an empty
            ' id.
            Return If(intReferenceTypeId = 0, Nothing, New ReferenceTypeEntity(intReferenceTypeId, Owner))
        End Get
        Set(ByVal value As ReferenceTypeEntity)
            If IsEmpty(value) Then
                SetPropertyValue(PROPERTIES_ENTITY_ReferenceTypeId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_ReferenceTypeId, value.Id)
            End If
        End Set
    End Property

    Public ReadOnly Property ReferenceTypeName() As String
        Get
            Dim objReferenceType As ReferenceTypeEntity = ReferenceType
            If objReferenceType Is Nothing Then Return AsString(Nothing)
            Return AsString(objReferenceType.Name)
        End Get
    End Property

    ''' <summary>
    ''' Held in a field, not the property store. It must be set before a uniqueness check, which
    ''' reads its References and Id.
    ''' </summary>
    Public Property WorkOrder() As WorkOrderEntity
        Get
            Return _WorkOrder
        End Get
        Set(ByVal value As WorkOrderEntity)
            _WorkOrder = value
        End Set
    End Property

    'Start of constructor definitions --------------------------------------------------------------
    Public Sub New()
        ' This sub-system initializes a new instance of the ReferenceEntity class.
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        ' This sub-system initializes a new instance of the ReferenceEntity class based on the record 
        ' identifier.
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' This sub-system initializes a new instance of the ReferenceEntity class.
        MyBase.New(currentOwner)
    End Sub

    Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
        ' This sub-system initializes a new instance of the ReferenceEntity class based on the record 
        ' identifier.
        MyBase.New(id, currentOwner)
    End Sub

    'End of constructor definitions ----------------------------------------------------------------

    'Start of overridable method definitions -------------------------------------------------------
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' This sub-system initializes the variables contained within the ReferenceEntity
        ' record.
        ' Returns:
        '   True - if the initialization is successful
        '   False - if the initialization fails
        Return True
    End Function

    ''' <summary>
    ''' Only this reference is locked, unlike RatioEntity, which also locks its siblings.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        ' Summary:
        '   This sub-system fills the array list with data to be locked.
        AddLockedDatum(lda, Me)
        Return lda
    End Function

    ''' <summary>
    ''' WorkorderId comes from the assigned work order rather than from the stored OrderId.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "WorkorderId"
                Return WorkOrder.Id
            Case PROPERTIES_ENTITY_ReferenceTypeId
                Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ReferenceTypeId), 0)
        End Select
        Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
    End Function

    ''' <summary>
    ''' A duplicate is another reference on the same work order with an equal number and
    ''' reference type.
    ''' </summary>
    Protected Overrides Function CheckUniquenessInternal() As Boolean
        For Each ref As ReferenceEntity In _WorkOrder.References
            If ref.Id <> Id AndAlso ref.ReferenceNumber = ReferenceNumber AndAlso AsInteger(ref.GetPropertyValue(PROPERTIES_ENTITY_ReferenceTypeId), 0) = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ReferenceTypeId), 0) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' OrderId is not sent to stp_References_Set.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim arlParameters As ArrayList = MyBase.GetParametersExcludeList()
        Dim arPropertyname() As String = {PROPERTIES_ENTITY_OrderId}
        arlParameters.AddRange(arPropertyname)
        Return arlParameters
    End Function

End Class
