' Holds the state of a pane derived from GenericPane: Janus command-bar commands and rebars
' declared WithEvents, the current owner and work orders, a collection of unposted transfer
' orders, three form timers and several flags. The constructor runs InitializeComponent. Dispose
' releases the components container before handing off to the base class.
Imports System.Data.SqlClient
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows.UI.CommandBars
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared



Namespace Forms.Panes

    Partial Public Class TransferOrderViewPane
        Inherits GenericPane

        ''' <summary>
        ''' WithEvents lets methods with Handles clauses receive these commands' events, and
        ''' assigning a new object to a field rewires those handlers to it.
        ''' </summary>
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

        ''' <summary>
        ''' Container disposed by Dispose; it stays Nothing unless something assigns it, which
        ''' Dispose checks for.
        ''' </summary>
        Private components As System.ComponentModel.IContainer
        Friend WithEvents CommandViewGroupBy1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
        Private _Owner As OwnerEntity
        Private _CurrentWorkOrder As WorkOrderEntity
        Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryStatus As Janus.Windows.UI.CommandBars.UICommand
        Private _PostPrint As Boolean
        Friend WithEvents CommonDataSet1 As Obtavo.Common.CommonDataSet
        Private _EditWorkOrder As WorkOrderEntity
        ''' <summary>
        ''' Starts False until code elsewhere in the class sets it.
        ''' </summary>
        Private _IsRowSelected As Boolean = False
        Private _AttachmentReportName As String
        ''' <summary>
        ''' The initial value ends with a trailing space, kept as written.
        ''' </summary>
        Private _ActionDescription As String = "generate "
        Private _UnPostedTransferOrders As WorkOrderEntityCollection
        Private _IsViewReport As Boolean
        Private _IsBeingPosted As Boolean = False
        Friend WithEvents CommandDeliveryStatus1 As Janus.Windows.UI.CommandBars.UICommand
        ''' <summary>
        ''' One declaration creates three Timer fields, each Nothing until assigned.
        ''' </summary>
        Private _BillOfLadingTimer, _PackingListTimer, _PendingWorkOrderTimer As System.Windows.Forms.Timer

        'Group Column Constants
        Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"

        ''' <summary>
        ''' A Const with no access modifier inside a class is Private.
        ''' </summary>
        Const TRANSFER_ORDER As Integer = 3
        ''' <summary>
        ''' Unlike TRANSFER_ORDER, this and TYPE_Complete are ordinary fields rather than constants,
        ''' so their values 2 and 1 can be reassigned at run time.
        ''' </summary>
        Private TYPE_InComplete As Integer = 2
        Private TYPE_Complete As Integer = 1

        Const REPOR_Argument As Integer = 2

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Managed resources are released only on an explicit Dispose call (disposing True); when
        ''' disposing is False, the components container is left alone.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' Called on both paths, after local cleanup, so GenericPane still releases its own
            ' resources.
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
