' Declares the fields and lifecycle code for a pane built on GenericPane that edits a manager
' record. Its controls cover a general tab, a details tab with billing and shipping address boxes,
' a counters tab with a grid, command bars and an error area. Private fields hold the manager
' entity, its identities and its counters while the pane is open. The constructor builds the
' controls through InitializeComponent, and Dispose releases the designer's component container
' before handing off to the base class.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX

Namespace Forms.Panes

    Partial Public Class WarehouseManagerPane
        Inherits GenericPane

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Each control field is declared WithEvents, so any method with a Handles clause on it is
        ''' wired to the control assigned here; assigning a different instance to the field moves
        ''' those handlers to the new instance.
        ''' </summary>
        Friend WithEvents UiTabPageGeneral As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents PanelOwnerRelatedWarehouses As System.Windows.Forms.Panel
        Friend WithEvents UiGroupBoxAliases As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents UiGroupBoxDetails As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents UiCommandBarWarehouseManager As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        ''' <summary>
        ''' Holds the billing and shipping address group boxes declared further down, so moving or
        ''' hiding this panel affects both address blocks together.
        ''' </summary>
        Friend WithEvents PanelShippingAndBillingAddresses As System.Windows.Forms.Panel
        Friend WithEvents UiTabManagerDefinition As Janus.Windows.UI.Tab.UITab
        Friend WithEvents UiTabPageDetails As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
        ''' <summary>
        ''' Owns the UICommand objects declared here, such as the save, close, print, expand and
        ''' collapse commands; the command bars show those commands.
        ''' </summary>
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        ''' <summary>
        ''' The splitter, summary box, error provider and text box validator make up the pane's
        ''' error display; an ErrorProvider shows an icon beside any control it has been given an
        ''' error for.
        ''' </summary>
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents MainErrorBox As MessageSummary
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
        Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar15 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar15 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar15 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
        ''' <summary>
        ''' Billing and shipping each pair an edit box with a label for address, city and zip; code
        ''' that fills or reads one address block usually needs the matching change in the other.
        ''' </summary>
        Friend WithEvents BillingAddressGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents BillingZipEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents BillingCityEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents BillingAddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents BillingZipLabel As System.Windows.Forms.Label
        Friend WithEvents BillingCityLabel As System.Windows.Forms.Label
        Friend WithEvents BillingStateLabel As System.Windows.Forms.Label
        Friend WithEvents BillingCountryLabel As System.Windows.Forms.Label
        Friend WithEvents BillingAddressLabel As System.Windows.Forms.Label
        Friend WithEvents ShippingAddressGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents ShippingZipEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents ShippingCityEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents ShippingAddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents ShippingZipLabel As System.Windows.Forms.Label
        ''' <summary>
        ''' Expand and collapse commands sit on this separate bar and also appear with a numeric
        ''' suffix, like the print and delivery-options commands.
        ''' </summary>
        Friend WithEvents ExpandCollapseCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewGroupBy2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents UiTabPageCounters As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents PanelCounters As System.Windows.Forms.Panel
        ''' <summary>
        ''' Shows the counter rows that the _ManagerCountersCollection field can hold, on the
        ''' counters tab page.
        ''' </summary>
        Friend WithEvents ManagerCountersDataGrid As DataGrid
        Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand

#Region " Private members "

        ''' <summary>
        ''' The manager record being edited; it is Nothing until some code assigns it, so members
        ''' that read it must run after that assignment.
        ''' </summary>
        Private _Manager As ManagerEntity
        ''' <summary>
        ''' Starts False; code that treats the manager as a new record must set it to True itself.
        ''' </summary>
        Private _IsNewEntity As Boolean = False
        Private _IsRowSelected As Boolean = False
        ''' <summary>
        ''' Unlike the other flags, this one starts True, so it reads True until code sets it False.
        ''' </summary>
        Private _IsPostBack As Boolean = True
        ''' <summary>
        ''' The identity data for the manager is split between one identity entity here and the full
        ''' identity collection on the next line.
        ''' </summary>
        Private _ManagerRealIdentity As IdentityEntity
        Private _ManagerIdentities As IdentityEntityCollection
        Private _ManagerCountersCollection As CounterEntityCollection
        ''' <summary>
        ''' A single counter entity kept apart from the counter collection above; it starts as
        ''' Nothing.
        ''' </summary>
        Private _Counter As CounterEntity
#End Region

#Region " Constructor "

        ''' <summary>
        ''' Calls the GenericPane constructor first, so the base pane is set up before any controls
        ''' of this pane are created.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.

        End Sub

#End Region

#Region " Dispose "

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' disposing is True only for an explicit Dispose call; when it is False, other managed
            ' objects must not be touched, so the container is skipped.
            If disposing Then
                ' Checks for Nothing first, because calling Dispose on an unassigned container
                ' would throw a NullReferenceException.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            ' Runs whatever the value of disposing is, so GenericPane always gets to release its
            ' own resources after the container has been handled.
            MyBase.Dispose(disposing)
        End Sub

#End Region

    End Class


End Namespace
