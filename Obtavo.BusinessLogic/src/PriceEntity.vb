''' <summary>
''' Represents a price for one item ratio, linked to a currency and a price list item, with the
''' amount kept as RatioPrice in the entity's property values. Related entities are stored as ids
''' and turned into objects on first read, then cached in private fields; each setter updates both
''' the cache and the stored id. The read-only display properties walk through these cached objects,
''' mostly ItemRatio and its InventoryItem, so reading any of them can trigger building the ratio.
''' Updates lock only the price itself, and deletion is always allowed.
''' </summary>
Public Class PriceEntity
    Inherits GenericOwnedEntity

#Region "Constructors"
    ''' <summary>
    ''' Every constructor sets the same fixed Name after the base constructor runs. That Name is
    ''' what the uniqueness check later receives.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.Name = "PriceListRatioName"
    End Sub
    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
        Me.Name = "PriceListRatioName"
    End Sub
    Public Sub New(ByVal owner As OwnerEntity)
        MyBase.New(owner)
        Me.Name = "PriceListRatioName"
    End Sub
    Public Sub New(ByVal id As Integer, ByVal owner As OwnerEntity)
        MyBase.New(id, owner)
        Me.Name = "PriceListRatioName"
    End Sub
#End Region

#Region "Special Properties"
    ''' <summary>
    ''' Caches for the related entities. Each one is filled by its property getter from the stored
    ''' id, or directly by its setter.
    ''' </summary>
    Dim _Ratio As RatioEntity
    Private _Currency As CurrencyEntity
    Dim _PriceListItem As PriceListItemEntity
    Private _InventoryQuantities As System.Collections.ArrayList

    Protected Friend Const PROPERTIES_ENTITY_RatioPrice As String = "RatioPrice"
    Public Property RatioPrice() As Decimal
        Get
            Return Common.Basic.AsDecimal(Me.GetPropertyValue(PROPERTIES_ENTITY_RatioPrice), Decimal.Zero)
        End Get
        Set(ByVal Value As Decimal)
            Me.SetPropertyValue(PROPERTIES_ENTITY_RatioPrice, Value)
        End Set
    End Property

    Protected Friend Const PROPERTIES_ENTITY_CurrencyId As String = "CurrencyId"
    Public Property Currency() As CurrencyEntity
        Get
            ' Built only once: when the cache is empty, a CurrencyEntity is created from the
            ' stored CurrencyId, with 0 passed to AsInteger as the fallback, and kept for later
            ' reads.
            If Common.Basic.IsEmpty(Me._Currency) Then
                Dim CurrencyId As Integer = Common.Basic.AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_CurrencyId), 0)
                Dim Current As New CurrencyEntity(CurrencyId)
                Me._Currency = Current
            End If
            Return Me._Currency
        End Get
        Set(ByVal Value As CurrencyEntity)
            ' The cache is set along with the id, so a following read returns this exact object
            ' rather than a new one built from the id.
            Me._Currency = Value
            Dim id As Object = Me.ExtractIdForProperty(Value)
            Me.SetPropertyValue(PROPERTIES_ENTITY_CurrencyId, id)
        End Set
    End Property

    Protected Friend Const PROPERTIES_ENTITY_PriceListItemId As String = "PriceListItemId"
    Public Property PriceListItem() As PriceListItemEntity
        Get
            If Common.Basic.IsEmpty(Me._PriceListItem) Then
                Dim priceListItemId As Integer = Common.Basic.AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_PriceListItemId), 0)
                Dim Current As New PriceListItemEntity(priceListItemId)
                Me._PriceListItem = Current
            End If
            Return Me._PriceListItem
        End Get
        Set(ByVal Value As PriceListItemEntity)
            Me._PriceListItem = Value
            Dim id As Object = Me.ExtractIdForProperty(Value)
            Me.SetPropertyValue(PROPERTIES_ENTITY_PriceListItemId, id)
        End Set
    End Property

    Protected Friend Const PROPERTIES_ENTITY_RatioId As String = "RatioId"
    Public Property ItemRatio() As RatioEntity
        Get
            If Common.Basic.IsEmpty(Me._Ratio) Then
                Dim ratio As Integer = Common.Basic.AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_RatioId), 0)
                ' Unlike the currency and the price list item, the ratio is constructed with this
                ' entity's Owner.
                Dim Current As New RatioEntity(ratio, Me.Owner)
                Me._Ratio = Current
            End If
            Return Me._Ratio
        End Get
        Set(ByVal Value As RatioEntity)
            Me._Ratio = Value
            Dim id As Object = Me.ExtractIdForProperty(Value)
            Me.SetPropertyValue(PROPERTIES_ENTITY_RatioId, id)
        End Set
    End Property

    Public ReadOnly Property Symbol() As String
        Get
            Return Common.Basic.AsString(Me.Currency.Symbol)
        End Get
    End Property

    Public ReadOnly Property CurrencyName() As String
        Get
            Return Common.Basic.AsString(Me.Currency.Name)
        End Get
    End Property

    Public ReadOnly Property RatioNumber() As Integer
        Get
            ' When ItemRatio is empty the getter ends without a Return, so Visual Basic yields the
            ' Integer default of 0.
            If Not Common.Basic.IsEmpty(Me.ItemRatio) Then
                Return Common.Basic.AsInteger(Me.ItemRatio.Ratio)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Each of the item properties goes through ItemRatio and its InventoryItem, so the first read
    ''' builds the ratio from RatioId.
    ''' </summary>
    Public ReadOnly Property ItemCode() As String
        Get
            Return Common.Basic.AsString(Me.ItemRatio.InventoryItem.Name)
        End Get
    End Property
    Public ReadOnly Property ItemUpcNumber() As String
        Get
            Return Common.Basic.AsString(Me.ItemRatio.InventoryItem.UpcNumber)
        End Get
    End Property
    Public ReadOnly Property ItemNumber() As String
        Get
            Return Common.Basic.AsString(Me.ItemRatio.InventoryItem.CounterText)
        End Get
    End Property
    Public ReadOnly Property ItemDescription() As String
        Get
            Return Common.Basic.AsString(Me.ItemRatio.InventoryItem.Description)
        End Get
    End Property
    Public ReadOnly Property ItemManufacturer() As String
        Get
            Return Common.Basic.AsString(Me.ItemRatio.InventoryItem.Manufacturer.Name)
        End Get
    End Property

    Public ReadOnly Property RatioDescription() As String
        Get
            Return Common.Basic.AsString(Me.ItemRatio.Description)
        End Get
    End Property


    Public ReadOnly Property RatioPackageType() As String
        Get
            Return Common.Basic.AsString(Me.ItemRatio.PackageTypeName)
        End Get
    End Property

    ''' <summary>
    ''' Reaches the name through PriceListItem and then its PriceList. The price list item is built
    ''' from PriceListItemId first if it is not cached yet.
    ''' </summary>
    Public ReadOnly Property PriceListName() As String
        Get
            Return Common.Basic.AsString(Me.PriceListItem.PriceList.Name)
        End Get
    End Property
#End Region

#Region "Basic Load/Update"
    Protected Friend Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            Return DataAccess.GenericDBManager.EntityType.PriceEntity
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Prices_Load"
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Prices_Set"
        End Get
    End Property
#End Region

#Region "Delete Methods"
    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_Manufacturers_CanDelete"
        End Get
    End Property
    ''' <summary>
    ''' References are not checked here, so the method always answers True.
    ''' </summary>
    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        Return True
    End Function
#End Region

#Region "Enhancement Methods"
    ''' <summary>
    ''' OwnerId and Name feed the uniqueness check. Because every constructor assigns the same fixed
    ''' Name, prices of one owner share that Name unless it is changed.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return Me.OwnerId
            Case PROPERTIES_COMMON_Name
                Return Me.Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Only this price is added to the lock list, and no related group is locked.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As Obtavo.DataAccess.LockedDataArrays) As Obtavo.DataAccess.LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        Return lda
    End Function
#End Region

End Class
