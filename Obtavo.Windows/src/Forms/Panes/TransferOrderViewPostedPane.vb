' Declares the fields of a Partial pane class derived from GenericPane: compile-time constants for
' a report name, an integer argument and two sort column strings; Janus command-bar commands,
' rebars and a command manager; an error provider with a text box validator; and private state for
' an owner, a current work order, an attachment report name, a collection of work orders and three
' Windows Forms timers. Because the class is Partial, every part of it shares these fields, and
' the Friend WithEvents fields can be bound with Handles clauses in any part. No variable field
' here has an initializer, so each starts as Nothing until assigned.
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms.Controls
Imports Obtavo.Windows.Forms.Reports
Imports Obtavo.BusinessLogic.ReportGenerator
Imports Obtavo.Windows.Forms.Views
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Obtavo.BusinessLogic.Searches

Namespace Forms.Panes
Partial Public Class TransferOrderViewPostedPane
    Inherits GenericPane

    ''' <summary>
    ''' Private Const, so the literal is compiled into each use inside the class rather than read at
    ''' run time; editing it changes the string every such use receives.
    ''' </summary>
    Private Const REPORT_NAME As String = "Transfer Order Report"
    ''' <summary>
    ''' Integer constant fixed at 2 and compiled in at each use; it cannot be changed at run time,
    ''' only by editing this declaration.
    ''' </summary>
    Private Const REPOR_Argument As Integer = 2
    ''' <summary>
    ''' Holds the literal "Number" while COLUMN_TO_SORT holds "CounterText"; they are independent
    ''' constants, so editing one leaves the other and its uses untouched.
    ''' </summary>
    Private Const BY_WHICH_COLUMN_TO_SORT As String = "Number"
    Private Const COLUMN_TO_SORT As String = "CounterText"
    ''' <summary>
    ''' IContainer groups components so that disposing the container disposes each component added
    ''' to it; this field has no initializer and stays Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend makes these command fields reachable from anywhere in the assembly. WithEvents means
    ''' that assigning a new UICommand to one detaches its Handles-bound handlers from the old
    ''' instance and attaches them to the new one, and setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddWorkOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditWorkOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLookFor As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    ''' <summary>
    ''' The rebar fields come in numbered Top, Left and Right groups, with a Bottom rebar only in
    ''' the first group; the WithEvents rule above applies to each, so handlers declared with
    ''' Handles follow whichever instance the field currently holds.
    ''' </summary>
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefesh As Janus.Windows.UI.CommandBars.UICommand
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
    Friend WithEvents CommandView As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator5 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar16 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar16 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar16 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' An ErrorProvider shows an error icon beside a control once SetError is called with text for
    ''' that control, and removes it when that control's error text is cleared.
    ''' </summary>
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Typed as TextBoxValidator from the imported control namespaces; declared WithEvents, so its
    ''' events can be handled with Handles clauses, and reassigning the field moves those handlers
    ''' to the new instance.
    ''' </summary>
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator

    ''' <summary>
    ''' Typed as the Janus UICommandManager; like the command and rebar fields it is Friend
    ''' WithEvents, so its events can be bound with Handles and reassigning the field rewires them.
    ''' </summary>
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar19 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar19 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar19 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar58 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar58 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar59 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar59 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar59 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar60 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar60 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar60 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar61 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar61 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar61 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar62 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar62 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar62 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar63 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar63 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar63 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar64 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar64 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar64 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar65 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar65 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar65 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar66 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar66 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar66 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar67 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar67 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar67 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar68 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar68 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar68 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar69 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar69 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar69 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    ''' <summary>
    ''' CommandDeliveryOptions and CommandDeliveryOptions1 are two separate UICommand fields, as are
    ''' CommandDeliveryStatus and CommandDeliveryStatus1; each holds its own reference and its own
    ''' Handles bindings, so wiring or replacing one does not affect the other.
    ''' </summary>
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar70 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar70 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar70 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandDeliveryStatus As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryStatus1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar71 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar71 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar71 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar72 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar72 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar72 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar73 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar73 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar73 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar74 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar74 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar74 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar75 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar75 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar75 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar76 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar76 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar76 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar77 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar77 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar77 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar78 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar78 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar78 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar79 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar79 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar79 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar80 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar80 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' Private with no initializer, so it is Nothing until code in this class assigns it; any read
    ''' before then must allow for Nothing.
    ''' </summary>
    Private _Owner As OwnerEntity

    ''' <summary>
    ''' Holds one WorkOrderEntity reference, separate from the collection field below; being
    ''' Private, it changes only from within this class, and it is Nothing until assigned.
    ''' </summary>
    Private _CurrentWorkOrder As WorkOrderEntity
    ''' <summary>
    ''' A String field with no initializer holds Nothing, so calling an instance member on it, such
    ''' as Length or Trim, before assignment raises a NullReferenceException.
    ''' </summary>
    Private _AttachmentReportName As String

    ''' <summary>
    ''' Private collection field with no initializer; it is Nothing until assigned, so code that
    ''' enumerates it or reads its count must first ensure it has been set.
    ''' </summary>
    Private _PostedTransferOrders As WorkOrderEntityCollection

    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick through the message loop on the thread that owns it,
    ''' so Tick handlers can touch controls directly; its Interval is in milliseconds. These timers
    ''' are not WithEvents, so their Tick handlers have to be attached with AddHandler rather than
    ''' Handles.
    ''' </summary>
    Private _BillOfLadingTimer As System.Windows.Forms.Timer
    Private _PackingListTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each of the three timers runs independently: stopping one leaves the others running, and
    ''' because a Forms Timer keeps firing at its Interval while Enabled, a Tick handler meant to
    ''' run once must set Enabled to False or call Stop itself.
    ''' </summary>
    Private _PrintTimer As System.Windows.Forms.Timer


End Class
End Namespace
