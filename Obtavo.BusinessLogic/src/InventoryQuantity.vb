' Holds one inventory line: an item at a location in a given package ratio, condition type and
' configuration, with carton, item, remaining and allocated counts. Related entities are created
' lazily on first read, so Owner and ConfigurationId must be set before Item, Ratio or
' Configuration are first read. GetAllocatedQuantity fills the working allocation from the
' database. CommitAllocated then moves the working figures into committed ones, which the carton
' total keeps adding in. Initialization reports success without loading anything, and both command
' names the base class asks for are Nothing.
Imports Obtavo.Common
Imports Obtavo.DataAccess


Public Class InventoryQuantity : Inherits DataAwareManager

    ''' <summary>
    ''' Shown by LocationPathText whenever the location path is an empty string.
    ''' </summary>
    Private Const EMPTY_LOCATION As String = "* Click to set location *"

    Private _Item As ItemEntity

    Private _Location As LocationEntity

    Private _Ratio As RatioEntity

    Private _ConditionType As WorkOrderEntryConditionType

    Private _Configuration As ConfigurationEntity

    Private _CartonQuantity As Integer

    Private _ItemQuantiy As Integer

    ''' <summary>
    ''' Working allocation figures: GetAllocatedQuantity overwrites both, and CommitAllocated copies
    ''' them into the committed pair below.
    ''' </summary>
    Private _AllocatedCartonQuantity As Integer = 0

    Private _AllocatedItemQuantity As Integer = 0

    ''' <summary>
    ''' The committed carton figure is added into every read of AlocatedCartonQuantity until the
    ''' next commit replaces it.
    ''' </summary>
    Private _AllocatedCartonCommited As Integer = 0

    Private _AllocatedItemCommited As Integer = 0

    Private _HasErrors As Boolean = False

    Private _RemainingItemQuantity As Integer

    Private _RemainingPackageQuantity As Integer
    ''' <summary>
    ''' Read by the Configuration getter only when it builds its entity, so once Configuration holds
    ''' one that IsEmpty does not treat as empty, a later id change does not reach it.
    ''' </summary>
    Public Property ConfigurationId As Integer
        Get
            Return _ConfigurationId
        End Get
        Set(ByVal value As Integer)
            _ConfigurationId = value
        End Set
    End Property


    Private _DisplaySelected As Boolean


    Private _Owner As OwnerEntity
    Private _ConfigurationId As Integer
    Public Property Owner As Obtavo.BusinessLogic.OwnerEntity
        Get
            Return _Owner
        End Get
        Set(ByVal value As Obtavo.BusinessLogic.OwnerEntity)
            _Owner = value
        End Set
    End Property
    Public Property Item As ItemEntity
        Get
            ' Built on first read for the current Owner; an Owner assigned afterwards does not
            ' reach an item already created here.
            If _Item Is Nothing Then
                _Item = New ItemEntity(Owner)
            End If

            Return _Item
        End Get
        Set(value As ItemEntity)
            _Item = value
        End Set
    End Property


    Public Property Location As LocationEntity
        Get
            If _Location Is Nothing Then
                _Location = New LocationEntity
            End If
            Return _Location
        End Get
        Set(value As LocationEntity)
            _Location = value
        End Set
    End Property


    Public Property Ratio As RatioEntity
        Get
            ' Uses IsEmpty rather than a Nothing test, so whatever IsEmpty treats as empty is also
            ' replaced by a fresh ratio for _Owner.
            If IsEmpty(_Ratio) Then
                _Ratio = New RatioEntity(_Owner)
            End If
            Return _Ratio
        End Get
        Set(value As RatioEntity)
            _Ratio = value
        End Set
    End Property

    Public Property ConditionType As WorkOrderEntryConditionType
        Get
            If _ConditionType Is Nothing Then
                _ConditionType = New WorkOrderEntryConditionType
            End If
            Return _ConditionType
        End Get
        Set(value As WorkOrderEntryConditionType)
            _ConditionType = value
        End Set
    End Property


    Public Property Configuration As ConfigurationEntity
        Get
            If IsEmpty(_Configuration) Then
                _Configuration = New ConfigurationEntity(ConfigurationId)
            End If
            Return _Configuration
        End Get
        Set(value As ConfigurationEntity)
            _Configuration = value
        End Set
    End Property

    Public ReadOnly Property ConfigurationDescription As String
        Get
            Return Configuration.Description
        End Get
    End Property

    Public ReadOnly Property MultyLinedConfigurationDescription As String
        Get
            Return Configuration.MultyLinedConfigurationDescription
        End Get
    End Property
    Public ReadOnly Property MultyLinedDescription As String
        Get
            Dim configDescriptionsLines As String = String.Empty
            Dim configDescriptionLines() As String
            Dim configDescriptionLine As String

            ' Each comma-separated piece is trimmed and put on its own line: "A, B ,C" gives A, B
            ' and C on three lines.
            configDescriptionLines = Description.Split(","c)

            If configDescriptionLines.Length > 0 Then
                For Each configDescriptionLine In configDescriptionLines
                    ' The test is on the text built so far, so leading pieces that trim to nothing
                    ' are dropped, while a later empty piece still yields a blank line: ",B" gives
                    ' "B", and "A,,B" gives A, a blank line, then B.
                    If configDescriptionsLines = String.Empty Then
                        configDescriptionsLines = configDescriptionLine.Trim
                    Else
                        configDescriptionsLines = configDescriptionsLines +
                            Environment.NewLine + configDescriptionLine.Trim
                    End If
                Next

            End If

            Return configDescriptionsLines
        End Get
    End Property


    ''' <summary>
    ''' Reads through the Item property, so an item is created for the current Owner if none
    ''' has been assigned or read yet.
    ''' </summary>
    Public ReadOnly Property CounterText As String
        Get
            Return Item.CounterText
        End Get
    End Property

    ''' <summary>
    ''' Holds only the working item allocation; unlike the carton property it adds no committed
    ''' figure.
    ''' </summary>
    Public Property AllocatedItemQuantity As Integer
        Get
            Return _AllocatedItemQuantity
        End Get
        Set(value As Integer)
            _AllocatedItemQuantity = value
        End Set
    End Property


    ''' <summary>
    ''' Reads working plus committed cartons but writes only the working part: with 4 committed,
    ''' setting 3 reads back 7.
    ''' </summary>
    Public Property AlocatedCartonQuantity As Integer
        Get
            Return _AllocatedCartonQuantity +
                _AllocatedCartonCommited
        End Get
        Set(value As Integer)
            _AllocatedCartonQuantity = value
        End Set
    End Property

    Public Property RemainingItemQuantity As Integer
        Get
            Return _RemainingItemQuantity
        End Get
        Set(value As Integer)
            _RemainingItemQuantity = value
        End Set
    End Property

    Public Property RemainingPackageQuantity As Integer
        Get
            Return _RemainingPackageQuantity
        End Get
        Set(value As Integer)
            _RemainingPackageQuantity = value
        End Set
    End Property

    Public Property ItemsQuantity As Integer
        Get
            Return _ItemQuantiy
        End Get
        Set(value As Integer)
            _ItemQuantiy = value
        End Set
    End Property

    Public Property CartonQuantity As Integer
        Get
            Return _CartonQuantity
        End Get
        Set(value As Integer)
            _CartonQuantity = value
        End Set
    End Property

    Public ReadOnly Property ItemName As String
        Get
            Return Item.Name
        End Get
    End Property

    Public ReadOnly Property LocationPath As String
        Get
            Return Location.LocationPath
        End Get
    End Property

    Public ReadOnly Property LocationPathText As String
        Get
            Dim Location As String = LocationPath
            If Location = String.Empty Then
                Location = EMPTY_LOCATION
            End If
            Return Location
        End Get
    End Property

    Public ReadOnly Property ManufacturerName As String
        Get
            Return Item.Manufacturer.Name
        End Get
    End Property

    Public Property HasErrors As Boolean
        Get
            Return _HasErrors
        End Get
        Set(value As Boolean)
            _HasErrors = value
        End Set
    End Property

    Public ReadOnly Property RatioValue As Integer
        Get
            Return Ratio.Ratio
        End Get
    End Property

    Public ReadOnly Property ConditionTypeName As String
        Get
            Return ConditionType.Name
        End Get
    End Property

    Public ReadOnly Property RatioPackageType As PackageTypeEntity
        Get
            Return Ratio.PackageType
        End Get

    End Property

    Public ReadOnly Property PackageName As String
        Get
            Return RatioPackageType.Name
        End Get
    End Property

    ''' <summary>
    ''' Replaces, not adds to, the committed figures. The working carton count is then cleared,
    ''' so AlocatedCartonQuantity reads it once: 4 allocated then committed reads 4.
    ''' </summary>
    Public Sub CommitAllocated()
        _AllocatedItemCommited = _AllocatedItemQuantity
        _AllocatedCartonCommited = _AllocatedCartonQuantity
        _AllocatedCartonQuantity = 0
    End Sub

    Public Property DisplaySelected As Boolean
        Get
            Return _DisplaySelected
        End Get
        Set(value As Boolean)
            _DisplaySelected = value
        End Set
    End Property

    Public ReadOnly Property ItemDescription As String
        Get
            Return Item.Description
        End Get
    End Property

    Public ReadOnly Property ItemId As Integer
        Get
            Return Item.Id
        End Get
    End Property

    Public ReadOnly Property RatioDescription As String
        Get
            Return Ratio.Description
        End Get
    End Property

    Public ReadOnly Property ItemCategory As String
        Get
            Return Item.CategoryPath
        End Get
    End Property

    ''' <summary>
    ''' Asks the stp_Inventory_GetAllocatedItems procedure for the allocated carton count of this
    ''' line's location, ratio, condition type and configuration, connecting with the current user's
    ''' name and password.
    ''' </summary>
    Public Function GetAllocatedQuantity(workOrderItemId As Integer) As Integer
        Dim dbManager As GenericDBManager

        dbManager = GenericDBManager.CreateDBManager(
            (UserEntity.CurrentUser.Name), UserEntity.CurrentUser.Password)

        dbManager.CreateCommand(
            "stp_Inventory_GetAllocatedItems")

        ' Reading these properties creates default entities for any that are unset, so the ids
        ' sent are whatever those defaults carry.
        dbManager.AddParameter("LocationId", Location.Id)
        dbManager.AddParameter("RatioId", Ratio.Id)
        dbManager.AddParameter("ConditionTypeId", ConditionType.Id)
        dbManager.AddParameter("ConfigurationId", Configuration.Id)

        ' Zero or a negative id leaves the work order item parameter out of the call entirely.
        If workOrderItemId > 0 Then
            dbManager.AddParameter("WorkOrderItemId", workOrderItemId)
        End If

        Dim allocatedQty As Integer

        allocatedQty = CInt(dbManager.ExecuteScalar)

        ' Items are cartons times the package ratio: 5 cartons at a ratio of 12 give 60 items.
        ' Only the working figures are overwritten, so AlocatedCartonQuantity then reads 5 plus
        ' any committed cartons.
        _AllocatedItemQuantity = allocatedQty * Ratio.Ratio

        _AllocatedCartonQuantity = allocatedQty

        Return allocatedQty
    End Function

    ''' <summary>
    ''' Reports success without using the id; nothing is loaded here.
    ''' </summary>
    Protected Overrides Function InitializeInternal(id As Integer) As Boolean
        Return True
    End Function

    Protected Overrides ReadOnly Property CommonLoadCommandName As String
        Get
            Return Nothing
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName As String
        Get
            Return Nothing
        End Get
    End Property
End Class
