' Currency records with a symbol, base and default flags, and a rate relative to the base
' currency, loaded and saved through the stp_Currencies procedures. The list loaders open the
' database manager with the current user's name and password. SetBaseCurrency and
' SetDefaultCurrency only change the entities inside a collection and do not call the database
' themselves.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class CurrencyEntity
    Inherits GenericEntity

#Region "Constants"
    Protected Friend Const PROPERTIES_ENTITY_Symbol As String = "Symbol"
    Protected Friend Const PROPERTIES_ENTITY_IsBaseCurrency As String = "IsBaseCurrency"
    Protected Friend Const PROPERTIES_ENTITY_IsDefaultCurrency As String = "IsDefaultCurrency"
    Protected Friend Const PROPERTIES_ENTITY_BaseRate As String = "BaseRate"
#End Region

#Region "Variables"
    Private Shared CurrencyTable As DataTable
#End Region

#Region "Property"
    Public Property Symbol() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Symbol))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Symbol, Value)
        End Set
    End Property

    ''' <summary>
    ''' Read back as an integer where any nonzero value counts as True, while the setter stores a
    ''' Boolean. AsInteger's default of 0 makes a missing value False.
    ''' </summary>
    Public Property IsBaseCurrency() As Boolean
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_IsBaseCurrency), 0) <> 0
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(PROPERTIES_ENTITY_IsBaseCurrency, Value)
        End Set
    End Property

    Public Property IsDefaultCurrency() As Boolean
        Get
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_IsDefaultCurrency), False)
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(PROPERTIES_ENTITY_IsDefaultCurrency, Value)
        End Set
    End Property

    ''' <summary>
    ''' A missing rate reads as 0.
    ''' </summary>
    Public Property BaseRate() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_BaseRate), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_BaseRate, Value)
        End Set
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CurrencyEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Currencies_Get"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Currencies_Set"
        End Get
    End Property
#End Region

#Region "Constructor"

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

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub
#End Region

#Region "Static Methods"
    Public Shared Function GetCurrencies() As CurrencyEntityCollection
        Dim manager As GenericDBManager
        Dim cds As CommonDataSet

        ' UserEntity.CurrentUser must be available, because its name and password open the
        ' connection.
        Dim user As UserEntity = UserEntity.CurrentUser
        manager = GenericDBManager.CreateDBManager(user.Name, user.Password)

        manager.CreateCommand("stp_Currencies_Get")
        cds = manager.ExecuteDataSet
        Dim strGroupGuids As String = manager.RetrieveGroupGuids(0)

        Return New CurrencyEntityCollection( _
            Nothing, cds, Nothing, Nothing, Nothing, Nothing, Nothing, strGroupGuids)
    End Function

    ''' <summary>
    ''' Queries stp_PriceList_GetCurrencies with IsDefault set to 1 and returns the first currency
    ''' of the result. The execute also fills output parameters back into the manager.
    ''' </summary>
    Public Shared Function GetDefaultCurrency() As CurrencyEntity
        Dim manager As GenericDBManager
        Dim cds As CommonDataSet
        Dim currencyCollection As CurrencyEntityCollection

        Dim user As UserEntity = UserEntity.CurrentUser
        manager = GenericDBManager.CreateDBManager(user.Name, user.Password)

        manager.CreateCommand("stp_PriceList_GetCurrencies")
        manager.AddParameter("IsDefault", 1)
        cds = manager.ExecuteDataSet(GenericDBManager.ExecuteState.FillOutputParameters)
        Dim strGroupGuids As String = manager.RetrieveGroupGuids(0)
        currencyCollection = New CurrencyEntityCollection( _
            Nothing, cds, Nothing, Nothing, Nothing, Nothing, Nothing, strGroupGuids)
        Return currencyCollection(0)
    End Function

    ''' <summary>
    ''' Matches newBase by Id, gives it rate 1 and the base flag, and clears the flag on every other
    ''' currency while dividing its rate by oldRate. For example, with oldRate 0.5 a rate of 2
    ''' becomes 4. oldRate must be nonzero, because Decimal division by zero throws.
    ''' </summary>
    Public Shared Sub SetBaseCurrency(ByVal currencies As CurrencyEntityCollection, ByVal newBase As CurrencyEntity, ByVal oldRate As Decimal)
        For Each currency As CurrencyEntity In currencies
            If currency.Id = newBase.Id Then
                currency.BaseRate = 1
                currency.IsBaseCurrency = True
            Else
                currency.BaseRate = currency.BaseRate / oldRate
                currency.IsBaseCurrency = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each currency whose Id matches newDefault is flagged as default and all others are cleared,
    ''' so if nothing matches, no currency stays default.
    ''' </summary>
    Public Shared Sub SetDefaultCurrency(ByVal currencies As CurrencyEntityCollection, ByVal newDefault As CurrencyEntity)
        For Each currency As CurrencyEntity In currencies
            currency.IsDefaultCurrency = (currency.Id = newDefault.Id)
        Next
    End Sub

#End Region
End Class
