' Holds the state of a pane built on GenericPane that works with posted work orders. It keeps
' fixed report and sort settings, references to an owner, a current work order and a collection of
' work orders, a few Boolean flags and three Windows Forms timers, plus the Janus rebars and
' commands that lay out the pane's toolbars. The partial declaration only stores this state; it
' has no methods of its own.
Imports System.ComponentModel

Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.StatusBar
Imports Janus.Windows.UI.Tab
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.ButtonBar
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.EditControls
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Namespace Forms.Panes
    Partial Public Class WorkOrderViewPostedPane
        Inherits GenericPane

#Region " Fields "

        Private Const TYPE_Posted As Integer = 1
        Private Const REPORT_NAME As String = "Work Order Report"
        Private Const REPOR_Argument As Integer = 2
        Private Const BY_WHICH_COLUMN_TO_SORT As String = "Number"
        Private Const COLUMN_TO_SORT As String = "CounterText"
        ''' <summary>
        ''' These two are plain instance fields despite their constant-style names, so each starts
        ''' at zero and can be reassigned at run time.
        ''' </summary>
        Private WORK_ORDER_IN As Integer
        Private WORK_ORDER_OUT As Integer
        Private _BillOfLadingReportStatus As BillOfLadingReportStatus
        Private _Owner As OwnerEntity
        ''' <summary>
        ''' The entity fields start as Nothing, so any code reading them must allow for the case
        ''' where nothing has been assigned yet.
        ''' </summary>
        Private _CurrentWorkOrder As WorkOrderEntity
        Private _PostedWorkOrders As WorkOrderEntityCollection
        ''' <summary>
        ''' These Boolean flags all start as False until code sets them.
        ''' </summary>
        Private _BillOfLadingEdit As Boolean
        Private _IsRowSelected As Boolean
        Private _AttachmentReportName As String
        Private _ActionDescription As String
        Private _IsViewReport As Boolean
        ''' <summary>
        ''' Each timer here is a Windows Forms timer, so its Tick event runs on the UI thread and
        ''' its handler can update controls without marshalling.
        ''' </summary>
        Private _BillOfLadingTimer As System.Windows.Forms.Timer
        Private _PackingListTimer As System.Windows.Forms.Timer
        Private _PostedWorkOrderTimer As System.Windows.Forms.Timer

#End Region

#Region " Controls "

        Private components As System.ComponentModel.IContainer
        ''' <summary>
        ''' WithEvents allows handlers to attach through Handles clauses, and Friend access lets
        ''' other code in the same assembly reach these controls.
        ''' </summary>
        Friend WithEvents TopRebar76 As UIRebar
        Friend WithEvents LeftRebar76 As UIRebar
        Friend WithEvents RightRebar76 As UIRebar
        Friend WithEvents TopRebar77 As UIRebar
        Friend WithEvents LeftRebar77 As UIRebar
        Friend WithEvents RightRebar77 As UIRebar
        Friend WithEvents TopRebar78 As UIRebar
        Friend WithEvents LeftRebar78 As UIRebar
        Friend WithEvents RightRebar78 As UIRebar
        Friend WithEvents TopRebar79 As UIRebar
        Friend WithEvents LeftRebar79 As UIRebar
        Friend WithEvents RightRebar79 As UIRebar
        Friend WithEvents TopRebar80 As UIRebar
        Friend WithEvents LeftRebar80 As UIRebar
        Friend WithEvents RightRebar80 As UIRebar
        Friend WithEvents TopRebar81 As UIRebar
        Friend WithEvents LeftRebar81 As UIRebar
        Friend WithEvents RightRebar81 As UIRebar
        Friend WithEvents TopRebar82 As UIRebar
        Friend WithEvents LeftRebar82 As UIRebar
        Friend WithEvents RightRebar82 As UIRebar
        Friend WithEvents CommandConsolidateWorkOrders As UICommand
        Friend WithEvents CommandConsolidateWorkOrders1 As UICommand
        Friend WithEvents TopRebar83 As UIRebar
        Friend WithEvents LeftRebar83 As UIRebar
        Friend WithEvents RightRebar83 As UIRebar
        Friend WithEvents TopRebar84 As UIRebar
        Friend WithEvents LeftRebar84 As UIRebar
        Friend WithEvents RightRebar84 As UIRebar
        Friend WithEvents TopRebar85 As UIRebar
        Friend WithEvents LeftRebar85 As UIRebar
        Friend WithEvents RightRebar85 As UIRebar

#End Region

    End Class
End Namespace
