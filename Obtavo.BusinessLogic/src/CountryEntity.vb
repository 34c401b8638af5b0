' Country records with alpha-2, alpha-3 and numeric codes plus a long description, loaded and
' saved through the stp_Addresses_Countries procedures. Instance properties map to named values
' through GetPropertyValue and SetPropertyValue. Shared members add lookups: CurrentCountry
' matches the current region against the country table by name, CreateRegion wraps RegionInfo
' construction, and GetCountries loads the table into a CountryEntityCollection.
Imports System
Imports System.Collections
Imports System.Globalization
Imports System.Data
Imports System.Data.SqlClient
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class CountryEntity
    Inherits GenericEntity

#Region "Constants"
    Protected Friend Const PROPERTIES_ENTITY_SourceId As String = "SourceId"
    Protected Friend Const PROPERTIES_ENTITY_Alpha2Code As String = "Alpha2Code"
    Protected Friend Const PROPERTIES_ENTITY_Alpha3Code As String = "Alpha3Code"
    Protected Friend Const PROPERTIES_ENTITY_NumericCode As String = "NumericCode"
    Protected Friend Const PROPERTIES_ENTITY_LongDescription As String = "LongDescription"
#End Region

#Region "Variables"
    Private Shared _CountriesList As ArrayList
#End Region

#Region "Properties"
    Public Property Alpha2Code() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Alpha2Code))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Alpha2Code, Value)
        End Set
    End Property

    Public Property Alpha3Code() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Alpha3Code))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Alpha3Code, Value)
        End Set
    End Property

    Public Property NumericCode() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_NumericCode))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_NumericCode, Value)
        End Set
    End Property

    Public Property LongDescription() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_LongDescription))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_LongDescription, Value)
        End Set
    End Property
#End Region

#Region "Methods"

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Addresses_Countries_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Addresses_Countries_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CountryEntity
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Only this entity is locked for update.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

    ''' <summary>
    ''' Runs a fresh query on every read, and nothing is cached. Id is sent as DBNull and Name as
    ''' the current region's name, so the result depends on the current thread's culture settings.
    ''' </summary>
    Public Shared ReadOnly Property CurrentCountry() As CountryEntity
        Get
            Dim dbManager As GenericDBManager = GenericDBManager.CreateDBManager()
            Dim Country As CountryEntity = Nothing

            dbManager.CreateCommand("stp_Addresses_Countries_Load")
            dbManager.AddParameter("Id", DBNull.Value)
            dbManager.AddParameter(PROPERTIES_COMMON_Name, RegionInfo.CurrentRegion.Name)
            Dim dt As DataTable = dbManager.ExecuteDataTable
            ' Returns Nothing when no row comes back or when the first row has no EntityId. When
            ' several rows come back, only the first is used.
            If dt.Rows.Count > 0 AndAlso Not IsEmpty(dt.Rows(0).Item("EntityId")) Then
                Country = New CountryEntity(AsInteger(dt.Rows(0).Item("EntityId")))
            End If
            Return Country
        End Get
    End Property

    ''' <summary>
    ''' Any exception from the RegionInfo constructor, such as the ArgumentException for an unknown
    ''' or neutral name, is swallowed and Nothing is returned. Callers must therefore check for
    ''' Nothing rather than catch.
    ''' </summary>
    Public Shared Function CreateRegion(ByVal countryId As String) As RegionInfo
        Dim region As RegionInfo = Nothing
        Try
            region = New RegionInfo(countryId)
        Catch e As Exception
            region = Nothing
        End Try
        Return region
    End Function

    ''' <summary>
    ''' Called with no filter parameters. Unlike the counter and currency loaders, it passes no
    ''' group GUIDs to the collection.
    ''' </summary>
    Public Shared Function GetCountries() As CountryEntityCollection
        Dim manager As GenericDBManager = GenericDBManager.CreateDBManager()
        Dim cds As CommonDataSet

        manager.CreateCommand("stp_Addresses_Countries_Load")
        cds = manager.ExecuteDataSet()

        Return New CountryEntityCollection( _
            Nothing, cds, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Function
#End Region

End Class
