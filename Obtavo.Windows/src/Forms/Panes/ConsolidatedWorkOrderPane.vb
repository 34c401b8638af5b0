' Declares the state and designer-created controls for a pane class that is split across partial
' files. The constructor builds the controls through InitializeComponent, and Dispose releases the
' designer component container. The private fields hold the owner, the current work order, its
' reference and shipping collections, posted and unposted work order collections, and three
' address attentions. They are shared by every part of the partial class. Option Strict Off allows
' late binding and implicit narrowing conversions throughout this file.
Option Strict Off
Option Explicit On
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI
Imports Janus.Windows.GridEX
Imports System.Windows.Forms
Imports Obtavo.BusinessLogic
Imports System.Drawing
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Math

Namespace Forms.Panes

    Partial Public Class ConsolidatedWorkOrderPane
        Inherits GenericPane

#Region "Constant Properties"

        Private Const WORK_ORDER As Integer = 0
        Private Const WO_TYPE As Integer = 2
        Private Const WO_STATUS As Integer = 3 'not final
        ''' <summary>
        ''' Unlike the Const values above, these two are ordinary instance fields, so each pane gets
        ''' its own copy and code can reassign them.
        ''' </summary>
        Private TYPE_InComplete As Integer = 2
        Private TYPE_Complete As Integer = 1
        ''' <summary>
        ''' A Const with no access modifier inside a class defaults to Private.
        ''' </summary>
        Const REPORT_NAME As String = "Consalidated Bill of Lading Report"

        Private Const EMPTY_OBJECT As Integer = 0

        Private Const HEIGHT_COLLAPSE As Integer = 16
        Private Const HEIGHT_GENERAL_INFO As Integer = 250
        Private Const HEIGHT_WO_REF_AND_CLASS As Integer = 142
        Private Const HEIGHT_WO_CARRIER As Integer = 104
        Private Const HEIGHT_SHIPPING_INFO As Integer = 170


#End Region

#Region "Private Members"
        Private _Owner As OwnerEntity
        Private _CurrentWorkOrder As WorkOrderEntity
        Private _WOReference As ReferenceEntityCollection
        Private _WOShippingReference As ShippingReferenceEntityCollection
        Private _WOShippingClasses As ShipmentClassEntityCollection
        Private _CustomBrokersContacts As ContactEntityCollection
        ''' <summary>
        ''' Starts as True, while _IsWOTypeChanged starts as False.
        ''' </summary>
        Private _IsPostBack As Boolean = True
        Private _IsWOTypeChanged As Boolean = False
        Private _PostType As Integer
        ''' <summary>
        ''' Both strings start as Nothing rather than an empty string, so code reading them must
        ''' handle Nothing.
        ''' </summary>
        Private _PreviousWOCounter As String = Nothing
        Private _WorkOrderItemId As String = Nothing
        ''' <summary>
        ''' Every new pane starts in the COMMAND_ConsolidateWorkOrders status until code assigns
        ''' another value.
        ''' </summary>
        Private _BillOfLadingReportStatus As BillOfLadingReportStatus = BillOfLadingReportStatus.COMMAND_ConsolidateWorkOrders
        Private _LoadArgs As Object()
        Private _PostedWorkOrders As WorkOrderEntityCollection
        Private _UnPostedWorkOrders As WorkOrderEntityCollection
        Private _ShippingAttention As AddressAttentionEntity
        Private _MailingAttention As AddressAttentionEntity
        Private _BillingAttention As AddressAttentionEntity
        Private _IsPaneRefreshed As Boolean
        Private _NumberOfPallets As Integer = 0
        ''' <summary>
        ''' Starts as a fresh UICommand rather than Nothing, so reading it before any command is
        ''' stored returns an empty command object instead of a null reference.
        ''' </summary>
        Private _CurrClickedCommand As Janus.Windows.UI.CommandBars.UICommand = New UICommand

#End Region

        ''' <summary>
        ''' InitializeComponent creates and wires every WithEvents control below, and each of them
        ''' stays Nothing until it runs.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The components container is released only on an explicit Dispose call, when
            ' disposing is True, not when the object is finalized.
            If disposing Then
                ' The container may never have been created, so it is checked before being
                ' disposed.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            ' The base class is always given the chance to release its own resources, whichever
            ' branch ran above.
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Declaring these fields WithEvents lets Handles clauses attach event handlers, and
        ''' assigning a new instance moves those handlers to it automatically.
        ''' </summary>
        Friend WithEvents DataBoundListboxes1 As DataBoundListBoxes
        Friend WithEvents UiCommandBarEditUser As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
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
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents FocusTimer As System.Windows.Forms.Timer
    End Class

End Namespace
