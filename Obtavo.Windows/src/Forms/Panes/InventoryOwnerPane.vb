' Declares, for the partial InventoryOwnerPane class derived from GenericPane, the fields that
' hold its Janus and Windows Forms controls and the private state the pane keeps between calls.
' Every control field is Friend WithEvents, so other code in the same assembly can reach it, and
' methods in any part of this partial class can attach to its events with Handles clauses. The
' state fields have no initializers, so each starts at its type's default until other code assigns
' it. Option Strict On forbids implicit narrowing conversions and late binding in this file, and
' Option Explicit On requires every variable to be declared.
Option Explicit On 
Option Strict On

Imports System
Imports System.Resources

Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Tab

Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.Resources.ResourceManager

Namespace Forms.Panes

    Partial Public Class InventoryOwnerPane
        Inherits GenericPane

#Region "Controls"
        ''' <summary>
        ''' Not declared WithEvents, so no Handles clause can target it; typing it as the interface
        ''' lets any IContainer implementation be stored here.
        ''' </summary>
        Private components As System.ComponentModel.IContainer
        ''' <summary>
        ''' Assigning a new instance to a WithEvents field detaches Handles-bound handlers from the
        ''' old object and attaches them to the new one, so replacing this tab at run time keeps its
        ''' handlers wired.
        ''' </summary>
        Friend WithEvents UiTabOwnerData As Janus.Windows.UI.Tab.UITab
        ''' <summary>
        ''' Declaring these four page fields creates no objects; each stays Nothing until
        ''' constructed, so code that touches a page before then throws a NullReferenceException.
        ''' </summary>
        Friend WithEvents UiTabPageGeneral As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents UiTabPageDetails As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents UiTabPagePricingAndWarehouses As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents UiTabPageHistoryAndGeneralInfo As Janus.Windows.UI.Tab.UITabPage
        ''' <summary>
        ''' Standard types keep the full System prefix because this file sits inside
        ''' Obtavo.Windows.Forms.Panes. Inside Obtavo.Windows, a name beginning with Windows.Forms
        ''' would bind to Obtavo.Windows.Forms instead of System.Windows.Forms.
        ''' </summary>
        Friend WithEvents PanelOwnerShippingAndBilingAddresses As System.Windows.Forms.Panel
        Friend WithEvents UiGroupBoxGeneral As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents LabelLastName As System.Windows.Forms.Label
        Friend WithEvents LabelZip As System.Windows.Forms.Label
        Friend WithEvents LabelState As System.Windows.Forms.Label
        Friend WithEvents LabelCity As System.Windows.Forms.Label
        Friend WithEvents LabelCountry As System.Windows.Forms.Label
        Friend WithEvents LabelAddress As System.Windows.Forms.Label
        Friend WithEvents LabelName As System.Windows.Forms.Label
        Friend WithEvents UiGroupBoxShippingAddress As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents LabelShippingZip As System.Windows.Forms.Label
        Friend WithEvents LabelShippingCity As System.Windows.Forms.Label
        Friend WithEvents LabelShippingState As System.Windows.Forms.Label
        Friend WithEvents LabelShippingCountry As System.Windows.Forms.Label
        Friend WithEvents LabelMailingAddress As System.Windows.Forms.Label
        Friend WithEvents UiGroupBoxBillingAddress As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents LabelBillingZip As System.Windows.Forms.Label
        Friend WithEvents LabelBillingCity As System.Windows.Forms.Label
        Friend WithEvents LabelBillingState As System.Windows.Forms.Label
        Friend WithEvents LabelBillingCountry As System.Windows.Forms.Label
        Friend WithEvents LabelBillingAddress As System.Windows.Forms.Label
        Friend WithEvents PanelOwnerAliases As System.Windows.Forms.Panel
        Friend WithEvents UiGroupBoxDetails As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents LabelBirthday As System.Windows.Forms.Label
        Friend WithEvents LabelTitle As System.Windows.Forms.Label
        Friend WithEvents LabelAssistantName As System.Windows.Forms.Label
        Friend WithEvents LabelManagerName As System.Windows.Forms.Label
        Friend WithEvents LabelProfession As System.Windows.Forms.Label
        Friend WithEvents LabelDepartment As System.Windows.Forms.Label
        Friend WithEvents LabelOffice As System.Windows.Forms.Label
        Friend WithEvents UiGroupBoxAliases As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents UiButtonEditAlias As Janus.Windows.EditControls.UIButton
        Friend WithEvents UiButtonAddAlias As Janus.Windows.EditControls.UIButton
        Friend WithEvents PanelWarehousesDefinition As System.Windows.Forms.Panel
        Friend WithEvents PanelGeneralInfo As System.Windows.Forms.Panel
        Friend WithEvents UiGroupBoxGeneralInformation As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents UiCommandBarInventoryOwner As Janus.Windows.UI.CommandBars.UICommandBar
        ''' <summary>
        ''' CommandSave, CommandSave1 and CommandSave2 are three independent fields, and a Handles
        ''' clause reacts only to the fields it names, so a save handler must list each one whose
        ''' events it should receive.
        ''' </summary>
        Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
        ''' <summary>
        ''' Rebar set 1 declares fields for all four edges, while sets 2 and 3 below declare only
        ''' top, left and right.
        ''' </summary>
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
        ''' <summary>
        ''' These edit boxes come from the GridEX edit-control namespace rather than
        ''' Janus.Windows.EditControls, where the group boxes and buttons come from, and full
        ''' qualification keeps the type unambiguous whatever both imported namespaces contain.
        ''' </summary>
        Friend WithEvents EditBoxTotalZeroBalancedItems As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents LabelTotalZeroBalancedItems As System.Windows.Forms.Label
        Friend WithEvents EditBoxTotalIntactItems As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents LabelTotalIntactItems As System.Windows.Forms.Label
        Friend WithEvents TotalLoosedItems As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents EditBoxCurrentActiveGoods As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents EditBoxTotalItems As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents Label4 As System.Windows.Forms.Label
        Friend WithEvents LabelCurrentActiveGoods As System.Windows.Forms.Label
        Friend WithEvents LabelTotalItems As System.Windows.Forms.Label
        Friend WithEvents EditBoxTotalBalancedItems As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents LableTotalBalancedItems As System.Windows.Forms.Label
        Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
#End Region

#Region "Constants"
        ''' <summary>
        ''' A Const is implicitly Shared and its value is compiled into each place that uses it, so
        ''' derived panes can read it without an instance, but callers in other assemblies keep the
        ''' old text until they are recompiled.
        ''' </summary>
        Protected Const ANONYMOUS_TEXT_Na As String = "n/a"
#End Region

#Region "Private Fields"
        ''' <summary>
        ''' Nothing until assigned, so code that reads the owner must run after whatever sets it or
        ''' check for Nothing first.
        ''' </summary>
        Private _InventoryOwner As OwnerEntity
        ''' <summary>
        ''' Starts at zero, so reading it before it is set gives a count of no items rather than
        ''' failing.
        ''' </summary>
        Private _TotalItems As Integer

        ''' <summary>
        ''' All three flags start False, so each condition is off until code sets it explicitly.
        ''' </summary>
        Private _IsNewEntity As Boolean
        Private _IsRowSelected As Boolean
        Private _IsPostBack As Boolean

        ''' <summary>
        ''' A single identity reference kept apart from the identity collection below; the two are
        ''' independent fields, so setting one does not fill the other.
        ''' </summary>
        Private _OwnerIdentity As IdentityEntity

        ''' <summary>
        ''' Two collections of the same type in separate fields; each starts as Nothing, so a loop
        ''' over either needs that collection assigned first.
        ''' </summary>
        Private _SourceWarehouses As WarehouseEntityCollection
        Private _OwnerWarehouses As WarehouseEntityCollection
        Private _OwnerIdentities As IdentityEntityCollection
        ''' <summary>
        ''' Like the other collections here, it starts as Nothing, and passing it on unassigned
        ''' hands Nothing to the receiver.
        ''' </summary>
        Private _OwnerServices As ServiceEntityCollection
        Private _CountersCollection As CounterEntityCollection

#End Region

    End Class

End Namespace
