' Declares the fixed heights and the private state of an inventory management pane built on
' GenericPane. No code runs in it. The fields keep the current item, lookup collections, activity
' dates and totals, and a set of Boolean flags; all start at their .NET defaults.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common


Namespace Forms.Panes

    Partial Public Class InventoryManagementPane
        Inherits GenericPane


#Region "Designer code"

        Private components As System.ComponentModel.IContainer

#End Region

        ''' <summary>
        ''' These Const values are fixed at compile time, so none of them can be reassigned while
        ''' the program runs.
        ''' </summary>
        Private Const HEIGHT_COLLAPSE As Integer = 16
        Private Const HEIGHT_GROUPBOX As Integer = 242
        Private Const HEIGHT_DESCRIPTION As Integer = 128
        Private Const HEIGHT_GROUPBOX_Dimensions As Integer = 166
        Private Const HEIGHT_GROUPBOX_Pricing As Integer = 104
        Private Const HEIGHT_GROUPBOX_Ratios As Integer = 200

        ''' <summary>
        ''' Despite its all-caps name this is an ordinary String field, not a Const, so it holds
        ''' Nothing until something assigns it.
        ''' </summary>
        Private CULTURESTRING_EN_US As String

        Private _Item As ItemEntity

        Private ToolBarCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Private MainToolBar As Janus.Windows.UI.CommandBars.UICommandBar
        Private _CurrentMasterCartonRatio As RatioEntity
        Private _ItemCategory As Obtavo.BusinessLogic.CategoryEntity
        Private _Locations As Obtavo.BusinessLogic.LocationEntityCollection
        Private _ItemEntities As WorkOrderEntryEntityCollection
        ''' <summary>
        ''' ArrayList stores Object elements, so code that reads from it must cast each element to
        ''' its real type.
        ''' </summary>
        Private _InventoryQuantity As ArrayList
        ''' <summary>
        ''' Integer fields such as this one start at 0, and the DateTime fields below start at
        ''' DateTime.MinValue until they are assigned.
        ''' </summary>
        Private _Balance As Integer
        Private _ActivityStartDate As DateTime
        Private _ActivityEndDate As DateTime
        ''' <summary>
        ''' Boolean flags here and below start as False.
        ''' </summary>
        Private _ActivityLoaded As Boolean
        Private _LastLocationId As Integer
        Private _ComboPerDefinedClicked As Boolean
        Private _OneRatioCarton As RatioEntity

        Private _TemporaryPath As String

        Private _ItemNewLOaded As Boolean
        Private _PreDefinedDatesSelectedIndex As Integer
        Private _IsRowSelected As Boolean
        Private _IsPostBack As Boolean
        Private _IsChangeDateValue As Boolean
        Private _Initialized As Boolean
        Private _ActivityDateRange As DateRangeEntityCollection


        Private _ManufacturersList As ManufacturerEntityCollection
        Private _Countries As CountryEntityCollection
        Private _WeightUnits As WeightUnitEntityCollection
        Private _LengthUnits As LengthUnitEntityCollection
        Private _PackageTypes As PackageTypeEntityCollection
        Private _MasterCartons As RatioEntityCollection
        Private _TotalItemSizeIsUserDefined As Boolean
        ''' <summary>
        ''' This location field is a String, while _LastLocationId above is an Integer.
        ''' </summary>
        Private _AllLocationsId As String
        Private _TotalBalance As Integer
        Private _SelectedLocationIndex As Integer
        Private _DeletedStringValues As ArrayList
        Private _woColl As WorkOrderEntryEntityCollection
        Private _FinancialEnabled As Boolean
        Private _WasActivityCalcolated As Boolean
        Private _ItemsDescriptions As DescriptionEntityCollection
        Private _RatioPricesArr As ArrayList
        Private _Owner As OwnerEntity
        Private _User As UserEntity
        Private _ActiveRatioChanged As Boolean

    End Class

End Namespace
