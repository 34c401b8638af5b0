Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Partial Class WorkOrderViewPane
    Inherits GenericPane

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CommandLookFor As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearchIn As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearchInList1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPrintWorkOrder As Janus.Windows.UI.CommandBars.UICommand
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
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandEditWorkOrder1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPost As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostNoPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostWithPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostNoPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostWithPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLookForTxt As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearch As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLookFor1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLookForTxt1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPost1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ContentPanel1 As System.Windows.Forms.Panel
    Friend WithEvents CommandAddWoIn As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddWoOut As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddWoIn1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddWoOut1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWorkOrder2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWorkOrder3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandBillOfLading As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandBillOfLading1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPackingList As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPackingList1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditBeforeGenerating As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGenerateImmediately As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditBeforeGenerating1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGenerateImmediately1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents WorkOrderCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents PrintWOCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CollapseExpandCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents WorkOrdersInDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryStatus As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryStatus1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandConsolidateWorkOrders As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents WorkOrdersTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents WorkOrderInTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents WorkOrderOutTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents WorkOrdersOutDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents DataGrid1 As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents FocusTimer As System.Windows.Forms.Timer
    Friend WithEvents CommandConsolidateWorkOrders1 As Janus.Windows.UI.CommandBars.UICommand

    Private _BillOfLadingReportStatus As GenericPane.BillOfLadingReportStatus = GenericPane.BillOfLadingReportStatus.COMMAND_GenerateImmediately
    Private _Owner As OwnerEntity
    Private _CurrentWorkOrder As WorkOrderEntity
    Private _PostPrint As Boolean
    Private _BillOfLadingEdit As Boolean = True
    Private _IsRowSelected As Boolean = False
    Private _OwnerUnPostedWorkOrders As WorkOrderEntityCollection
    Private _AttachmentReportName As String
    Private _ActionDescription As String = "generate "
    Private _IsViewReport As Boolean
    Private _IsBeingPosted As Boolean = False
    Private _BillOfLadingTimer As System.Windows.Forms.Timer
    Private _PackingListTimer As System.Windows.Forms.Timer
    Private _PrintWorkOrderTimer As System.Windows.Forms.Timer

    Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"
    Private WORK_ORDER_IN As Integer = 1
    Private WORK_ORDER_OUT As Integer = 2
    Private TYPE_InComplete As Integer = 2
    Private TYPE_Complete As Integer = 1
    Private Const REPORT_NAME As String = "Work Order Report"
    Private Const REPOR_Argument As Integer = 2
    Private Const BY_WHICH_COLUMN_TO_SORT As String = "Number"
    Private Const COLUMN_TO_SORT As String = "CounterText"
    Private Const TITLE_PrintWorkOrder As String = "Print Work Order"

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        RemoveHandler Broadcaster.Broadcast, AddressOf Broadcaster_BroadcastHandler
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
