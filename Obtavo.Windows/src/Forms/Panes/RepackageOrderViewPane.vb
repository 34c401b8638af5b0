' Declares the state for a pane derived from GenericPane that works with repackage orders: four
' constants, the Janus command and rebar controls, an error provider with a text box validator,
' and six private fields. The private fields hold the owner, the current order, the posted orders,
' an attachment report name and two Windows Forms timers. Every control field is declared Friend
' WithEvents, so a handler written with a Handles clause on one is attached or detached whenever
' that field is assigned. The private fields all start as Nothing and keep that value until code
' of the class assigns them.
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX
Imports Obtavo.Windows.Forms.Reports
Imports Janus.Windows.UI.CommandBars
Imports System.Web
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports System.Data.SqlClient
Imports Janus.Windows.UI
Namespace Forms.Panes
Partial Public Class RepackageOrderViewPane
    Inherits GenericPane
    ''' <summary>
    ''' Const values are substituted into each use at compile time, so a change here takes effect
    ''' only after the code that reads them is rebuilt.
    ''' </summary>
    Private Const REPORT_NAME As String = "Repackage Order Report"
    ''' <summary>
    ''' Holds the literal integer 2, and nothing here gives it a meaning beyond its name, so check
    ''' every use before changing it.
    ''' </summary>
    Private Const REPOR_Argument As Integer = 2
    ''' <summary>
    ''' Both sort constants are plain strings that must match the column names they are compared
    ''' with exactly, and a mismatch only shows up at runtime because the compiler cannot check
    ''' string keys.
    ''' </summary>
    Private Const BY_WHICH_COLUMN_TO_SORT As String = "Number"
    Private Const COLUMN_TO_SORT As String = "CounterText"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each command is declared WithEvents, assigning a different UICommand instance to one
    ''' of these fields moves any Handles-bound handler to the new instance and unhooks it from the
    ''' old one.
    ''' </summary>
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddRepackageOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditRepackageOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLookFor As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    ''' <summary>
    ''' The rebars come in Top, Left and Right sets, each with a numeric suffix, and only suffix 1
    ''' also has a Bottom rebar. The suffixes are not continuous, so find a rebar by its full name
    ''' rather than by counting.
    ''' </summary>
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBarPostedWO As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandRefesh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPrintRepackageOrder As Janus.Windows.UI.CommandBars.UICommand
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
    ''' An ErrorProvider shows its icon and message beside a control when SetError is called with
    ''' non-empty text, and clears it when SetError is called with an empty string.
    ''' </summary>
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar19 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar82 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar82 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar83 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar83 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar83 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar84 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar84 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar84 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar85 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar85 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar85 As Janus.Windows.UI.CommandBars.UIRebar

    ''' <summary>
    ''' Starts as Nothing, so any code that reads the owner before it is assigned has to allow for
    ''' that.
    ''' </summary>
    Private _Owner As OwnerEntity
    ''' <summary>
    ''' A repackage order is held as a general WorkOrderEntity rather than as a type of its own.
    ''' </summary>
    Private _CurrentRepackageOrder As WorkOrderEntity
    ''' <summary>
    ''' Starts as Nothing rather than an empty string until assigned.
    ''' </summary>
    Private _AttachmentReportName As String
    ''' <summary>
    ''' The posted orders are kept in a WorkOrderEntityCollection, separate from the single current
    ''' order in _CurrentRepackageOrder.
    ''' </summary>
    Private _PostedRepackageOrders As WorkOrderEntityCollection
    ''' <summary>
    ''' Both timers are System.Windows.Forms.Timer, whose Tick event runs on the UI thread, so a
    ''' Tick handler can use the pane's controls directly. A timer raises nothing until it is
    ''' enabled or started.
    ''' </summary>
    Private _BillOfLadingTimer As System.Windows.Forms.Timer
    Private _PrintRepackageOrderTimer As System.Windows.Forms.Timer

End Class
End Namespace
