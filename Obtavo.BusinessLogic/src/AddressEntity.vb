' Holds a postal address whose fields live in the base entity's property store, keyed by the
' string constants below. The typed properties read through GetPropertyValue with AsString or
' AsInteger conversion and write back through SetPropertyValue. Region is resolved lazily from the
' stored id and cached, while Country builds a new entity on every read. GetCompleteAddress builds
' a multi-line label from these properties. GetCountries loads the country list once and keeps it
' in a shared field, and loading and saving use the stored procedures named by the overridden
' properties.
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager

Public Class AddressEntity
    Inherits GenericEntity

#Region " Constants "

    ''' <summary>
    ''' Region is stored under the "StateId" key, so the property name and its storage key differ.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_RegionId As String = "StateId"
    Protected Friend Const PROPERTIES_ENTITY_CountryId As String = "CountryId"
    Protected Friend Const PROPERTIES_ENTITY_Address As String = "Address"
    Protected Friend Const PROPERTIES_ENTITY_City As String = "City"
    Protected Friend Const PROPERTIES_ENTITY_ZipCode As String = "ZipCode"
    Protected Friend Const PROPERTIES_ENTITY_PhoneNumber As String = "PhoneNumber"
    Protected Friend Const PROPERTIES_ENTITY_MobileNumber As String = "MobileNumber"
    Protected Friend Const PROPERTIES_ENTITY_FaxNumber As String = "FaxNumber"
    Protected Friend Const PROPERTIES_Countries As String = "Countries"

#End Region

#Region " Data "

    ''' <summary>
    ''' Shared by every AddressEntity; GetCountries fills it on first use and this class never
    ''' refreshes it.
    ''' </summary>
    Private Shared CountriesTable As DataTable

#End Region

#Region " Properties "

    ''' <summary>
    ''' Cache for Region: the setter overwrites it, and the getter fills it from the stored id only
    ''' while it is empty.
    ''' </summary>
    Private _Region As StateEntity
    Public Property Region() As StateEntity
        Get
            Dim output As StateEntity = _Region
            If IsEmpty(output) Then
                ' A missing or non-integer id becomes 0, which means no region; nothing is cached
                ' then, so the lookup repeats on the next read.
                Dim regionId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_RegionId), 0)
                If regionId <> 0 Then
                    output = New StateEntity(regionId)
                End If
                _Region = output
            End If
            Return output
        End Get
        Set(ByVal Value As StateEntity)
            ' Only the extracted id goes into the property store; the entity itself is cached so
            ' the next get returns this same instance.
            Dim valueId As Object = DataAwareManager.ExtractIdForProperty(Value)
            SetPropertyValue(PROPERTIES_ENTITY_RegionId, valueId)
            _Region = Value
        End Set
    End Property

    Public Property Country() As CountryEntity
        Get
            ' Nothing is cached here, so each read returns a distinct CountryEntity, built with id
            ' 0 when no country is stored.
            Dim regionId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_CountryId), 0)
            Return New CountryEntity(regionId)
        End Get
        Set(ByVal Value As CountryEntity)
            Dim valueId As Object = DataAwareManager.ExtractIdForProperty(Value)
            SetPropertyValue(PROPERTIES_ENTITY_CountryId, valueId)
        End Set
    End Property

    Public Property [Address]() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Address))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Address, Value)
        End Set
    End Property

    Public Property City() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_City))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_City, Value)
        End Set
    End Property

    Public Property ZipCode() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ZipCode))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ZipCode, Value)
        End Set
    End Property

    Public Property PhoneNumber() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_PhoneNumber))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_PhoneNumber, Value)
        End Set
    End Property

    Public Property MobileNumber() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_MobileNumber))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_MobileNumber, Value)
        End Set
    End Property

    Public Property FaxNumber() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_FaxNumber))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_FaxNumber, Value)
        End Set
    End Property

#End Region

#Region " Overriden Properties "

    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.AddressEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Addresses_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Addresses_Set"
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Building by id is limited to this assembly and subclasses; outside callers use the
    ''' parameterless constructor.
    ''' </summary>
    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

#End Region

#Region " Methods "

    Public Function GetCompleteAddress() As String
        Return GetCompleteAddress(Nothing, Nothing)
    End Function

    Public Function GetCompleteAddress(ByVal name As String) As String
        Return GetCompleteAddress(name, Nothing)
    End Function

    ''' <summary>
    ''' Lines are joined with Environment.NewLine, and name and attention are added only when
    ''' non-empty. For example, name "Shipping Dept", Address "1 Main St", City "Springfield",
    ''' region "IL", ZipCode "62701" and country "USA" produce "Shipping Dept", "1 Main St",
    ''' "Springfield, IL 62701", "USA".
    ''' </summary>
    Public Function GetCompleteAddress(ByVal name As String, ByVal attention As String) As String
        Dim output As String = String.Empty
        Dim endLine As String = Environment.NewLine

        ' Name
        If Not IsEmpty(name) Then
            output &= name & endLine
        End If
        ' Attention
        If Not IsEmpty(attention) Then
            output &= attention & endLine
        End If

        ' Address
        output &= [Address] & endLine & City

        Dim rEnt As StateEntity = Me.Region
        ' Without a region the comma is left out and the zip follows the city after one space. The
        ' country line is always appended, even for id 0.
        If Not IsNull(rEnt) Then
            output &= ", " & rEnt.Description
        End If
        output &= " " & ZipCode & endLine & Country.Description

        Return output
    End Function

#End Region

#Region " Edit "

    ''' <summary>
    ''' Always reports success; no extra initialization runs for addresses.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Only the address itself is locked for update; its region and country are not added.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

#End Region

#Region " Helper Methods "

    Public Shared Function GetCountries() As DataTable
        ' The procedure runs only while the shared table is empty; after that every caller gets
        ' the same DataTable instance, so changes made through one reference are seen by all.
        If IsEmpty(CountriesTable) Then
            Dim user As UserEntity = UserEntity.CurrentUser
            ' Connects with the current user's name and password, so a current user must exist the
            ' first time this runs.
            Dim db As GenericDBManager = CreateDBManager(user.Name, user.Password)
            db.CreateCommand("stp_Addresses_Countries_Load")
            CountriesTable = db.ExecuteDataTable
        End If
        Return CountriesTable
    End Function

#End Region

End Class
