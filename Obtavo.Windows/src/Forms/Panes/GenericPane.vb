' Base user control for panes hosted in task forms, tied to a TaskBroadcaster whose broadcasts
' drive loading, closing, activation, edit mode and manual refresh of the pane that sent them.
' Broadcasts from other tasks only hide the pane or pass TaskClosing on. Threaded loads run in two
' phases: a worker runs an overridable Retrieve hook, then a callback marshals the matching Bind
' hook onto the UI thread under the entity cache lock. _AsyncThread and _Finished track whether a
' worker is in flight, so RefreshData can skip overlapping loads and ClosePane can abort one.
' Subclasses fill the empty Internal hooks for loading, retrieving, binding, saving, editing and
' closing, while the base supplies validation, combo setup, grid printing and modal or child pane
' helpers. IsModified is raised by key handling and cleared by a successful save, and RefreshData
' reads it to choose between the edit and the plain retrieve path.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Windows.Forms

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms.Pages
Imports Obtavo.WinControls

Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls
Imports Janus.Windows.UI.CommandBars
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Namespace Forms.Panes
    Public Class GenericPane
        Inherits UserControl
        Implements ITaskListener
        Implements IValidatorPane

#Region " Constants "
        ''' <summary>
        ''' Kept as text rather than a Date; 1/1/2000 reads the same whether it is parsed
        ''' month-first or day-first.
        ''' </summary>
        Protected Const MINIMUM_DATE As String = "1/1/2000"
        Protected Const ALL_DATES_RANGE_Type As Integer = 11
        ''' <summary>
        ''' Anchored with ^ and $, so the whole input must match. The local part is either
        ''' dot-separated runs with no brackets, separators or whitespace, or a quoted string. After
        ''' the @ comes either a bracketed four-part address of one to three digits per part, or
        ''' dotted labels of letters, digits and hyphens ending in a part of at least two letters.
        ''' Each doubled quote pair inside the VB literal stands for one quote character.
        ''' </summary>
        Protected Const REGULAR_EMAIL_Expression As String = "^(([^<>()[\]\\.,;:\s@\""""]+(\.[^<>()[\]\\.,;:\s@\""""]+)*)|(\"""".+\""""))@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\])|(([a-zA-Z\-0-9]+\.)+[a-zA-Z]{2,}))$"
        ''' <summary>
        ''' Text for a combo with no choice made yet; any code testing for it must compare against
        ''' this exact string.
        ''' </summary>
        Protected Const EMPTYCOMBO_TEXT As String = "* Select a value *"

#Region " Tooltip Strings "
        ''' <summary>
        ''' Each value is a command key prefixed with Command. Several keys differ from their
        ''' constant names, e.g. COMMAND_PendingWorkOrder holds CommandPrintWorkOrder and
        ''' COMMAND_Expand_All holds CommandExpand, so search by value when tracing a command.
        ''' </summary>
        Protected Const COMMAND_Close As String = "CommandClose"
        Protected Const COMMAND_Cancel As String = "CommandCancel"
        Protected Const COMMAND_Exit As String = "CommandExit"
        Protected Const COMMAND_Save As String = "CommandSave"
        Protected Const COMMAND_Add As String = "CommandAdd"
        Protected Const COMMAND_Edit As String = "CommandEdit"
        Protected Const COMMAND_Reply As String = "CommandReply"
        Protected Const COMMAND_Clear As String = "CommandClear"
        Protected Const COMMAND_Post As String = "CommandPost"
        Protected Const COMMAND_Post_NoPrint As String = "CommandPostNoPrint"
        Protected Const COMMAND_Post_WithPrint As String = "CommandPostWithPrint"
        Protected Const COMMAND_GroupBy As String = "CommandViewGroupBy"
        Protected Const COMMAND_Refresh As String = "CommandRefresh"
        Protected Const COMMAND_ConsalidatedReport As String = "CommandConsalidatedReport"
        Protected Const COMMAND_View As String = "CommandView"
        Protected Const COMMAND_Print As String = "CommandPrint"
        Protected Const COMMAND_DeliverOptions As String = "CommandDeliveryOptions"
        Protected Const COMMAND_Search As String = "CommandSearch"
        Protected Const COMMAND_BillOfLading As String = "CommandBillOfLading"
        Protected Const COMMAND_PackingList As String = "CommandPackingList"
        Protected Const COMMAND_EditBeforeGenerating As String = "CommandEditBeforeGenerating"
        Protected Const COMMAND_GenerateImmediately As String = "CommandGenerateImmediately"
        Protected Const COMMAND_ConsolidateWorkOrders As String = "CommandConsolidateWorkOrders"
        Protected Const COMMAND_PendingWorkOrder As String = "CommandPrintWorkOrder"
        Protected Const COMMAND_EditModal As String = "CommandEditModal"
        Protected Const COMMAND_Edit_Grid As String = "CommandEditGrid"
        Protected Const COMMAND_Edit_Method As String = "CommandEditMethod"
        Protected Const COMMAND_PrintGrid As String = "CommandPrintGrid"
        Protected Const COMMAND_Save_and_Close As String = "CommandSaveAndClose"
        Protected Const COMMAND_Save_and_Login As String = "CommandSaveAndLogin"
        Protected Const COMMAND_Expand_All As String = "CommandExpand"
        Protected Const COMMAND_Collapse_All As String = "CommandCollapse"
        ''' <summary>
        ''' AddIn and AddOut hold the keys CommandAddWoIn and CommandAddWoOut, not names built from
        ''' the constant names.
        ''' </summary>
        Protected Const COMMAND_AddIn As String = "CommandAddWoIn"
        Protected Const COMMAND_AddOut As String = "CommandAddWoOut"
        Protected Const COMMAND_AddRepackage As String = "CommandAddRepackageOrder"
        Protected Const COMMAND_AddTransfer As String = "CommandAddTransferOrder"
        Protected Const COMMAND_Repackage As String = "CommandRepackage"
        Protected Const COMMAND_Repair As String = "CommandRepair"
        Protected Const COMMAND_Delete As String = "CommandDelete"
#End Region


        Protected Const MESSAGE_SHOW_Timeout As Integer = 5000

#Region " Command String "
        Protected Const COMMAND_Calculator As String = "CommandCalculator"
#End Region

#Region " Reports Identifiers "
        ''' <summary>
        ''' Report keys. REPORT_WorkOrder is the general AnyWorkOrder key, and the inbound and
        ''' outbound work order reports have their own keys below.
        ''' </summary>
        Protected Const REPORT_WorkOrder As String = "AnyWorkOrder"
        Protected Const REPORT_InventoryReport As String = "InventoryReport"
        Protected Const REPORT_InventoryVolumeReport As String = "InventoryVolumeReport"
        Protected Const REPORT_InboundWorkOrder As String = "InboundWorkOrder"
        Protected Const REPORT_OutboundWorkOrder As String = "OutboundWorkOrder"
        Protected Const REPORT_ConsolidatedWorkOrders As String = "ConsolidatedWorkOrders"
        Protected Const REPORT_ItemActivity As String = "ItemActivityReport"
        Protected Const REPORT_BillOfLading As String = "BillOfLading"
        Protected Const REPORT_PackingList As String = "PackingList"

        ''' <summary>
        ''' History and forecast keys come in pairs, one for in/out orders and one for transfer and
        ''' repackage orders.
        ''' </summary>
        Protected Const REPORT_TransferOrderReport As String = "TransferOrderReport"
        Protected Const REPORT_RepackageOrderReport As String = "RepackageOrderReport"
        Protected Const REPORT_HistoryInOutReport As String = "HistoryInOutReport"
        Protected Const REPORT_HistoryTransferRepackageReport As String = "HistoryTransferRepackageReport"
        Protected Const REPORT_ForecastInOutReport As String = "ForecastInOutReport"
        Protected Const REPORT_ForecastTransferRepackageReport As String = "ForecastTransferRepackageReport"

#End Region

#Region " Orders Identifiers "
        ''' <summary>
        ''' Order kinds are the strings "1" to "4", not integers, so anything compared with them
        ''' must be text; e.g. the integer 1 turned into a string with ToString equals ORDERS_WOIn.
        ''' </summary>
        Protected Const ORDERS_WOIn As String = "1"
        Protected Const ORDERS_WOOut As String = "2"
        Protected Const ORDERS_Trans As String = "3"
        Protected Const ORDERS_Repackage As String = "4"
#End Region

#Region " Grid Cosnts "
        ''' <summary>
        ''' The first text is for a grid with no rows and the second for one still waiting between
        ''' the threaded retrieve and its bind.
        ''' </summary>
        Protected Const GRID_EMPTY_MESSAGE As String = "No entries available"
        Protected Const GRID_LOADING_MESSAGE As String = "Retrieving Data..."
#End Region

#Region " Tooltip Constant "
        ''' <summary>
        ''' By their wording the four filters overlap: All covers both Balanced and ZeroBalanced,
        ''' and New is a narrower case of ZeroBalanced.
        ''' </summary>
        Protected Const TOOLTIP_TEXT_Balanced As String = "Show only items that currently have inventory."
        Protected Const TOOLTIP_TEXT_ZeroBalanced As String = "Show only new items and items that do not currently have inventory."
        Protected Const TOOLTIP_TEXT_All As String = "Show all items, with and without inventory."
        Protected Const TOOLTIP_TEXT_New As String = "Show only items that have never had inventory."
#End Region

#End Region

#Region " Constructor "
        ''' <summary>
        ''' Reading Handle forces the window handle to exist as soon as the pane is built, so Invoke
        ''' calls from worker threads (the ThreadsCount setter, BindData, InvokeBind) have a handle
        ''' to marshal to before the pane is ever shown.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            Dim handletocreate As IntPtr = Me.Handle
            ' Assigning the field instead of Title skips the TaskForm caption update, since there
            ' is no parent form during construction.
            _Title = "WMSmart"
            ' Starting True means ValidatePane re-enables the pane after each validation unless a
            ' subclass turns this off.
            _ShouldBeEnabled = True

        End Sub
#End Region

#Region " DataMembers "
        ''' <summary>
        ''' Protected and not assigned anywhere in this class; a subclass that uses it manages its
        ''' value.
        ''' </summary>
        Protected _IAsyncResult As IAsyncResult
        ''' <summary>
        ''' Filled by SetBroadcaster from GetTaskIdentifier and exposed read-only through
        ''' TaskIdentifier.
        ''' </summary>
        Private _TaskIdentifier As String
        ''' <summary>
        ''' Changed only by BeginEdit and EndEdit; BroadcasterCanClose is its negation.
        ''' </summary>
        Private _IsEditable As Boolean
        ''' <summary>
        ''' Raised through IsModified by the key handlers and ProcessCmdKey, lowered by a successful
        ''' SaveData, and read by RefreshData to choose the edit path.
        ''' </summary>
        Private _IsModified As Boolean
        ''' <summary>
        ''' WithEvents makes the Handles clauses of GenericPane_Broadcast and
        ''' TaskBroadcaster_BroadcastCacheMessage attach to whichever broadcaster SetBroadcaster
        ''' assigns, detaching from the previous one.
        ''' </summary>
        Private WithEvents _TaskBroadcaster As TaskBroadcaster
        ''' <summary>
        ''' Assigned only by CreatePane, on the pane it creates.
        ''' </summary>
        Private _ParentPane As GenericPane
        Private _Title As String
        Private _PaneValidator As TextBoxValidator
        Private _PaneErrorProvider As ErrorProvider
        Private _PaneErrorBox As MessageSummary
        Private _AutoExpand As Boolean
        Private _ToolbarVisible As Boolean = True
        Private _IsModal As Boolean = False
        ''' <summary>
        ''' OpenSubPane passes this node as the tree node of the child pane it opens.
        ''' </summary>
        Private _ActiveNode As TreeNode
        ''' <summary>
        ''' Focused by BindDataForEnabled after the first bind following LoadPane.
        ''' </summary>
        Private _FirstFocusControl As Control
        ''' <summary>
        ''' Defaults to True, so RefreshData and RefreshEdit take the threaded path unless a
        ''' subclass turns it off.
        ''' </summary>
        Private _IsAsyncMethod As Boolean = True
        Private _ManualResetEvent As New ManualResetEvent(False)
        ''' <summary>
        ''' Set from inside the worker itself, so it stays Nothing until the first worker begins;
        ''' RefreshData and ClosePane only consult _Finished once it is set.
        ''' </summary>
        Protected _AsyncThread As Thread
        ''' <summary>
        ''' False from the start of a load until its bind callback begins, True afterwards. It uses
        ''' volatile reads and writes because the worker, the callback thread and the UI thread all
        ''' touch it.
        ''' </summary>
        Private _Finished As Boolean = False
        Private _IsInitializing As Boolean
        Private _IsFirstLoad As Boolean
        Private _ShouldBeEnabled As Boolean
        Protected _DeliveryOptions As New DeliveryOptions
        ''' <summary>
        ''' Only changed through ThreadsCount, whose setter also updates the command bars; ClosePane
        ''' refuses to close while it is nonzero.
        ''' </summary>
        Private _ThreadsCount As Integer = 0
        ''' <summary>
        ''' Carries an exception from the worker to BindData or BindDataForEdit. Each retrieve
        ''' clears it first, so a failure from an earlier load is not reported again.
        ''' </summary>
        Private _RetrieveError As Exception
#End Region

#Region " Properties "

#Region " IsModal Property "
        ''' <summary>
        ''' Set to True by OpenModalPane on the pane it opens; nothing in this class sets it back.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property IsModal() As Boolean
            Get
                Return Me._IsModal
            End Get
        End Property
#End Region

#Region " Task Identifier Property "
        Public ReadOnly Property TaskIdentifier() As String Implements ITaskListener.TaskIdentifier
            Get
                Return Me._TaskIdentifier
            End Get
        End Property
#End Region

#Region " IsEditable Property "
        Public ReadOnly Property IsEditable() As Boolean Implements ITaskListener.IsEditable
            Get
                Return Me._IsEditable
            End Get
        End Property
#End Region

#Region " Broadcaster Property "
        Public ReadOnly Property Broadcaster() As TaskBroadcaster Implements ITaskListener.Broadcaster
            Get
                Return Me._TaskBroadcaster
            End Get
        End Property
#End Region

#Region " Title Property "
        ''' <summary>
        ''' Setting also asks the hosting TaskForm to rebuild its caption; in any other host the
        ''' value is only stored.
        ''' </summary>
        Public Overridable Property Title() As String
            Get
                Return Me._Title
            End Get
            Set(ByVal value As String)
                Me._Title = value

                ' IsNull covers a pane that has no parent form yet, such as one just created and
                ' not yet placed in a form.
                If Not IsNull(ParentForm) AndAlso TypeOf ParentForm Is TaskForm Then
                    Dim task As TaskForm = ParentForm
                    task.UpdateTitle()
                End If
            End Set
        End Property
#End Region

#Region " ToolbarVisible Property "
        ''' <summary>
        ''' Only stores the flag; HideToolbar is what hides UIRebar children, and it does not update
        ''' this property.
        ''' </summary>
        <DefaultValue(True)> _
          <Description("Determines if Pane Toolbar Is Visible")> _
          Public Overridable Property ToolbarVisible() As Boolean
            Get
                Return _ToolbarVisible
            End Get
            Set(ByVal value As Boolean)
                _ToolbarVisible = value
            End Set
        End Property
#End Region

#Region " FirstFocusControl Property "
        <Description("Determines First Focused Control")> _
          Public Overridable Property FirstFocusControl() As Control
            Get
                Return _FirstFocusControl
            End Get
            Set(ByVal value As Control)
                _FirstFocusControl = value
            End Set
        End Property
#End Region

#Region " BroadcasterCanClose Property "
        ''' <summary>
        ''' Derived from IsEditable: False from BeginEdit until EndEdit, True the rest of the time.
        ''' </summary>
        <Browsable(False)> _
          Public Overridable ReadOnly Property BroadcasterCanClose() As Boolean
            Get
                Return Not IsEditable
            End Get
        End Property
#End Region

#Region " App Config Property "
        <Browsable(False)> _
        Public ReadOnly Property AppConfig() As GenericSettingsManager
            Get
                Return Obtavo.Common.Basic.AppConfig
            End Get
        End Property
#End Region

#Region " RegConfig Property "
        <Browsable(False)> _
        Public ReadOnly Property RegConfig() As RegistrySettingsManager
            Get
                Return Obtavo.Common.Basic.RegConfig
            End Get
        End Property
#End Region

#Region " ParentPane Property "
        <Browsable(False)> _
        Public ReadOnly Property ParentPane() As GenericPane
            Get
                Return Me._ParentPane
            End Get
        End Property
#End Region

#Region " IsPane Property "
        ''' <summary>
        ''' Fixed True, letting ITaskListener consumers tell panes apart from other listeners.
        ''' </summary>
        Public ReadOnly Property IsPane() As Boolean Implements ITaskListener.IsPane
            Get
                Return True
            End Get
        End Property
#End Region

#Region " ParentTask Property "
        ''' <summary>
        ''' The parent task is the parent pane, so a pane created with no parent pane reports
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property ParentTask() As ITaskListener Implements ITaskListener.ParentTask
            Get
                Return Me.ParentPane
            End Get
        End Property
#End Region

#Region " PaneValidator Property "
        ''' <summary>
        ''' When left Nothing, RefreshData calls BackUpValidation before each refresh and
        ''' ValidatePane counts the pane as valid.
        ''' </summary>
        <Category("Validation")> _
        Public Property PaneValidator() As TextBoxValidator
            Get
                Return _PaneValidator
            End Get
            Set(ByVal value As TextBoxValidator)
                Me._PaneValidator = value
            End Set
        End Property
#End Region

#Region " PaneErrorProvider Property "
        <Category("Validation")> _
        Public Property PaneErrorProvider() As ErrorProvider
            Get
                Return Me._PaneErrorProvider
            End Get
            Set(ByVal value As ErrorProvider)
                Me._PaneErrorProvider = value
            End Set
        End Property
#End Region

#Region " PaneErrorBox Property "
        <Category("Validation")> _
        Public Property PaneErrorBox() As MessageSummary
            Get
                Return Me._PaneErrorBox
            End Get
            Set(ByVal value As MessageSummary)
                Me._PaneErrorBox = value
            End Set
        End Property
#End Region

#Region " IsModified Property "
        Public Property IsModified() As Boolean Implements ITaskListener.IsModified
            Get
                Return _IsModified
            End Get
            Set(ByVal Value As Boolean)
                _IsModified = Value
            End Set
        End Property
#End Region

#Region " AutoExpand Property "
        <Category("Layout")> _
        <DefaultValue(False)> _
        Public Property AutoExpand() As Boolean
            Get
                Return Me._AutoExpand
            End Get
            Set(ByVal value As Boolean)
                Me._AutoExpand = value
            End Set
        End Property
#End Region

#Region " ActiveNode Property "
        <Browsable(False)> _
        Public Property ActiveNode() As TreeNode
            Get
                Return Me._ActiveNode
            End Get
            Set(ByVal value As TreeNode)
                Me._ActiveNode = value
            End Set
        End Property
#End Region

#Region " Async Method Property "
        Public Property IsAsyncMethod() As Boolean
            Get
                Return _IsAsyncMethod
            End Get
            Set(ByVal Value As Boolean)
                Me._IsAsyncMethod = Value
            End Set
        End Property
#End Region

#Region " Threads Count Property "
        ''' <summary>
        ''' The setter may be called from a worker: Invoke runs SetCommandBarControlsInternal on the
        ''' UI thread with the new count and blocks the caller until it returns.
        ''' </summary>
        Public Property ThreadsCount() As Integer Implements IValidatorPane.ThreadsCount
            Get
                Return _ThreadsCount
            End Get
            Set(ByVal value As Integer)
                _ThreadsCount = value
                ' Invoke takes the delegate's arguments as an object array; its one element is the
                ' new count.
                Dim SetCommandBarArgs(0) As Object
                Dim handler As New SetCommandBarDelegate(AddressOf SetCommandBarHandler)
                SetCommandBarArgs(0) = value
                Me.Invoke(handler, SetCommandBarArgs)
            End Set

        End Property
        Public Sub SetCommandBarHandler(ByVal value As Integer)
            SetCommandBarControlsInternal(value)
        End Sub
#End Region

#Region " AppUser Property "
        <Browsable(False)> _
        Protected ReadOnly Property AppUser() As UserEntity
            Get
                Return UserEntity.CurrentUser
            End Get
        End Property
#End Region

#Region " AppForm Property "
        ''' <summary>
        ''' Returns Nothing whenever ParentForm is not a MainAppForm, including before the pane has
        ''' a parent; OpenPane and ShowReportViewer call members on it.
        ''' </summary>
        <Browsable(False)> _
        Protected ReadOnly Property AppForm() As MainAppForm
            Get
                Dim mainForm As MainAppForm = Nothing
                If TypeOf ParentForm Is MainAppForm Then
                    mainForm = ParentForm
                End If
                Return mainForm
            End Get
        End Property
#End Region

#Region " Is Initializing Flag "
        ''' <summary>
        ''' True from the start of the threaded RefreshData until a bind callback's Finally clears
        ''' it through SetIsInitializing(False).
        ''' </summary>
        <Browsable(False)> _
        Protected ReadOnly Property IsInitializing() As Boolean
            Get
                Return _IsInitializing
            End Get
        End Property
#End Region

#Region " IsFirstLoad Property "
        ''' <summary>
        ''' True from LoadPane until the next SetIsInitializing(False), which BindDataForEnabled
        ''' checks to give first focus only once per load.
        ''' </summary>
        <Browsable(False)> _
        Protected ReadOnly Property IsFirstLoad() As Boolean
            Get
                Return _IsFirstLoad
            End Get
        End Property
#End Region

#Region " Should Be Enabled Property "
        <Browsable(False)> _
        Protected Overridable Property ShouldBeEnabled() As Boolean
            Get
                Return _ShouldBeEnabled
            End Get
            Set(ByVal value As Boolean)
                _ShouldBeEnabled = value
            End Set
        End Property
#End Region

#End Region

#Region " ITaskListener Members "

#Region " LoadPane() "
        ''' <summary>
        ''' Entry point for the Loading broadcast: marks the first load, then passes the arguments
        ''' to the subclass hook. Data is not fetched here.
        ''' </summary>
        Public Sub LoadPane(ByVal ParamArray loadArgs() As Object)
            InitializePane()
            LoadPaneInternal(loadArgs)
        End Sub

        Protected Overridable Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        End Sub

        Private Sub InitializePane()
            SetIsFirstLoad(True)
        End Sub
#End Region

#Region " RefreshData() "

#Region " RefreshDataInternal() "
        Protected Sub PerformManualRefresh()
            Broadcaster.Request(Me, Nothing, Nothing, TaskBroadcaster.TaskState.ManualRefresh)
        End Sub

        ''' <summary>
        ''' Public refresh. The threaded branch ends in one of two worker/bind pairs, and the
        ''' synchronous branch calls RefreshDataInternal directly on the caller's thread.
        ''' </summary>
        Public Sub RefreshData(ByVal ParamArray args() As Object)
            ' Overlap guard: once any worker has run, a new refresh is dropped while _Finished is
            ' False, that is from the start of a load until its bind callback begins. Before the
            ' first worker _AsyncThread is Nothing and nothing is skipped.
            If Not IsEmpty(_AsyncThread) Then
                If Not Volatile.Read(_Finished) Then
                    Exit Sub
                End If
            End If

            ' With no validator set, BackUpValidation runs before every refresh, not just the
            ' first.
            If IsEmpty(PaneValidator) Then
                BackUpValidation()
            End If

            ' Synchronous path: the refresh is skipped while this pane is on the broadcaster's
            ' EditStack, and always runs when there is no broadcaster.
            If Not IsAsyncMethod Then
                If Not IsEmpty(Broadcaster) Then
                    If Not Broadcaster.EditStack.Contains(Me) Then
                        RefreshDataInternal(args)
                    End If
                Else
                    RefreshDataInternal(args)
                End If

            Else
                ' A modified pane reloads through the edit pair, so with IsModified True
                ' RetrieveDataForEdit then BindDataForEdit run, and otherwise RetrieveAsyncData
                ' then BindData.
                If Me.IsModified Then
                    RefreshData(RefreshState.Edit, args)
                Else
                    RefreshData(RefreshState.RetrieveData, args)
                End If
            End If
        End Sub
        ''' <summary>
        ''' Ending initialization also ends the first load, so IsFirstLoad lasts only until the
        ''' first bind callback completes after LoadPane.
        ''' </summary>
        Protected Sub SetIsInitializing(ByVal isInit As Boolean)
            _IsInitializing = isInit
            If Not isInit Then
                SetIsFirstLoad(False)
            End If
        End Sub
        Private Sub SetIsFirstLoad(ByVal isFirst As Boolean)
            _IsFirstLoad = isFirst
        End Sub
        ''' <summary>
        ''' Report variant of the threaded load. Unlike RefreshData(RefreshState), it neither
        ''' disables the pane nor sets IsInitializing, and no BindDataForEnabled follows;
        ''' BindAsyncReportData still clears IsInitializing at the end.
        ''' </summary>
        Protected Sub RetrieveDataForReport(ByVal ParamArray args() As Object)
            ' _Finished goes False before the worker starts, so a RefreshData arriving in between
            ' sees a load in progress once a worker has existed.
            Thread.VolatileWrite(_Finished, False)

            Dim handler As New ThreadManager.WorkHandler(AddressOf RetrieveAsyncReportData)
            Dim callback As New AsyncCallback(AddressOf BindAsyncReportData)

            ThreadManager.ThreadStart(Me, AppForm, handler, callback, args)
        End Sub
        Protected Sub RetrieveDataForItemActivity(ByVal ParamArray args() As Object)
            Thread.VolatileWrite(_Finished, False)
            Dim handler As New ThreadManager.WorkHandler(AddressOf RetrieveAsyncItemActivityData)
            Dim callback As New AsyncCallback(AddressOf BindAsyncItemActivityData)
            ThreadManager.ThreadStart(Me, AppForm, handler, callback, args)
        End Sub

        ''' <summary>
        ''' Runs on the worker. Recording the current thread lets ClosePane abort it; this method
        ''' has no Catch and does not touch _RetrieveError.
        ''' </summary>
        Protected Sub RetrieveAsyncReportData(ByVal args() As Object)
            _AsyncThread = Thread.CurrentThread
            Thread.VolatileWrite(_Finished, False)
            RetrieveReportDataInternal(args)
        End Sub
        ''' <summary>
        ''' Callback for the report load. _Finished is set before BindReportData is marshalled with
        ''' Invoke, so a refresh started from inside the bind is not dropped by the overlap guard.
        ''' Exceptions from the bind are discarded, and IsInitializing is cleared in every case.
        ''' </summary>
        Protected Sub BindAsyncReportData(ByVal i As IAsyncResult)
            Try
                Dim args() As Object
                Dim handler As BinderHandler

                Try
                    handler = AddressOf BindReportData
                    args = New Object() {i}

                    Thread.VolatileWrite(_Finished, True)
                    Me.Invoke(handler, args)
                Catch ex As Exception
                End Try

            Finally
                SetIsInitializing(False)
            End Try
        End Sub

        ''' <summary>
        ''' Same as RetrieveAsyncReportData except that an exception thrown by
        ''' RetrieveItemActivityData is caught and discarded.
        ''' </summary>
        Protected Sub RetrieveAsyncItemActivityData(ByVal args() As Object)
            Try
                _AsyncThread = Thread.CurrentThread
                Thread.VolatileWrite(_Finished, False)
                RetrieveItemActivityData(args)
            Catch ex As Exception

            End Try

        End Sub
        ''' <summary>
        ''' Item activity counterpart of BindAsyncReportData, with the same order of _Finished,
        ''' Invoke and the Finally.
        ''' </summary>
        Protected Sub BindAsyncItemActivityData(ByVal i As IAsyncResult)
            Try
                Dim args() As Object
                Dim handler As BinderHandler

                Try
                    handler = AddressOf BindItemActivityData
                    args = New Object() {i}

                    Thread.VolatileWrite(_Finished, True)
                    Me.Invoke(handler, args)
                Catch ex As Exception
                End Try

            Finally
                SetIsInitializing(False)
            End Try
        End Sub

        ''' <summary>
        ''' IsInitializing goes True and the pane is disabled before the worker starts, and only the
        ''' bind callbacks undo both, so the user cannot change controls while data loads. Any
        ''' exception while starting the worker is caught and discarded.
        ''' </summary>
        Protected Sub RefreshData(ByVal refreshState As RefreshState, ByVal ParamArray args() As Object)
            SetIsInitializing(True)
            Try
                ' Forces the handle to exist so the callback's later Invoke has a target.
                Dim paneHandle As IntPtr = Me.Handle

                ' Disabled here and re-enabled by BindDataForEnabled after the bind.
                Me.Enabled = False

                ' Only the retrieve path resets _Finished here; on the edit path
                ' RetrieveDataForEdit resets it from the worker.
                If refreshState = RefreshState.RetrieveData Then
                    Thread.VolatileWrite(_Finished, False)
                    Dim handler As New ThreadManager.WorkHandler(AddressOf RetrieveAsyncData)
                    Dim callback As New AsyncCallback(AddressOf BindData)

                    ThreadManager.ThreadStart(Me, AppForm, handler, callback, args)
                Else
                    Dim handler As New ThreadManager.WorkHandler(AddressOf RetrieveDataForEdit)
                    Dim callback As New AsyncCallback(AddressOf BindDataForEdit)

                    ThreadManager.ThreadStart(Me, AppForm, handler, callback, args)
                End If

            Catch ex As Exception

            End Try

        End Sub

#End Region

        ''' <summary>
        ''' The threaded branch has no overlap guard and always takes the edit path, whatever
        ''' IsModified says. The synchronous branch expects a broadcaster and skips the refresh
        ''' while this pane is on its EditStack.
        ''' </summary>
        Public Sub RefreshEdit(ByVal ParamArray args() As Object)
            If IsAsyncMethod Then
                Me.RefreshData(RefreshState.Edit, args)
            Else
                If Not (Me.Broadcaster.EditStack.Contains(Me)) Then
                    RefreshEditInternal()
                End If
            End If
        End Sub
        ''' <summary>
        ''' The broadcaster is stored before GetTaskIdentifier runs because the default identifier
        ''' asks _TaskBroadcaster for a new number. Assigning the WithEvents field also moves the
        ''' broadcast handlers to the new broadcaster.
        ''' </summary>
        Public Sub SetBroadcaster(ByVal broadcaster As TaskBroadcaster, ByVal ParamArray loadArgs() As Object) Implements ITaskListener.SetBroadcaster
            Me._TaskBroadcaster = broadcaster
            Me._TaskIdentifier = GetTaskIdentifier(loadArgs)
        End Sub
        ''' <summary>
        ''' Rebinds every GridEX in this pane that is bound to a GenericCollection, keeping its
        ''' first layout; the work is done by the shared Refetch below.
        ''' </summary>
        Public Sub Refetch()
            Refetch(Me)
        End Sub
#End Region

#End Region

#Region " Methods "

#Region " OpenModalPane() "
        ''' <summary>
        ''' The modal flag is set before PaneForm.OpenModalPane runs, and the dialog result it
        ''' returns is passed back unchanged.
        ''' </summary>
        Protected Function OpenModalPane(ByVal pane As GenericPane, ByVal ParamArray args() As Object) As DialogResult
            Dim paneForm As New PaneForm
            pane._IsModal = True
            Return paneForm.OpenModalPane(ParentForm, pane, args)
        End Function
#End Region

#Region " Print Grid "
        ''' <summary>
        ''' Builds a GridEX print document using the printer and copy count from _DeliveryOptions,
        ''' adds a footer handler, and shows a maximized preview; with no printer installed it shows
        ''' an error and nothing is previewed.
        ''' </summary>
        Public Sub PrintGrid(ByVal DataGrid As Janus.Windows.GridEX.GridEX, ByVal PageHeader As String)
            Dim previewDialog As New PrintPreviewDialog
            Dim gridPrintDocument As New GridEXPrintDocument

            With gridPrintDocument
                ' Collapsed rows are left out, child rows print with their parents, and columns
                ' are sized to fit the page.
                .PrintCollapsedRows = False

                .PrintHierarchical = True ' Needs to be ON for Transfers, Repackages and Forecast

                .FitColumns = Janus.Windows.GridEX.FitColumnsMode.SizingColumns

                ' Set Up Page.
                .PageHeaderCenter = PageHeader
                ' Sets the name of the printer to use for this application.
                DirectCast(gridPrintDocument, System.Drawing.Printing.PrintDocument).DefaultPageSettings.PrinterSettings.PrinterName = _DeliveryOptions.PrinterName

                ' A copy count of zero or less keeps the printer's own default and writes 1 back
                ' into _DeliveryOptions; e.g. 0 prints the default and then reads as 1 next time,
                ' while 3 prints three copies.
                If _DeliveryOptions.CopiesNumber > 0 Then
                    DirectCast(gridPrintDocument, System.Drawing.Printing.PrintDocument).DefaultPageSettings.PrinterSettings.Copies = _DeliveryOptions.CopiesNumber
                Else
                    _DeliveryOptions.CopiesNumber = 1
                End If

                ' Set Up the GridEX Control to print.
                .GridEX = DataGrid
            End With

            ' The same object, held as a PrintDocument for the preview dialog and for the Print
            ' button handler below.
            Dim printDoc As PrintDocument = gridPrintDocument

            ' Set Up the PrintPreviewDialog.
            ' Attach the document to print.
            AddHandler gridPrintDocument.PrintPage, AddressOf HandlePrintPage
            ' Checked only after the document is set up; with an empty list the printer settings
            ' made above go unused.
            If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                Obtavo.Windows.MessageForm.ShowMessage(Me.ParentForm, _
                                                           TaskBroadcaster.MessageType.[Error], _
                                                           MessageBoxButtons.OK, _
                                                           MessageBoxDefaultButton.Button1, _
                                                           MessageBoxDefaultButton.Button1, _
                                                           False, _
                                                           0, _
                                                           "Print", _
                                                           "Unable to print", _
                                                           "No printers could be found.", _
                                                           "Please install a printer.")
            Else
                ' A zoom of 1 is 100 percent.
                previewDialog.PrintPreviewControl.Zoom = 1
                previewDialog.WindowState = System.Windows.Forms.FormWindowState.Maximized
                previewDialog.Document = printDoc
                ' Mono's preview dialog leaves the click on its Print button to its caller, and its
                ' preview controller on the document.
                For Each bar As ToolBar In previewDialog.Controls.OfType(Of ToolBar)()
                    ' The handler picks the Print button by its tooltip text, so other toolbar
                    ' buttons keep their own behaviour. A StandardPrintController replaces the
                    ' preview controller the dialog put on the document, so the pages go to the
                    ' printer instead of back into the preview.
                    AddHandler bar.ButtonClick, Sub(sender, e)
                                                    If e.Button.ToolTipText <> "Print" Then Return
                                                    printDoc.PrintController = New StandardPrintController()
                                                    printDoc.Print()
                                                End Sub
                Next
                ' Modal: PrintGrid returns only after the preview window is closed.
                previewDialog.ShowDialog()
            End If
        End Sub


#End Region

#Region " ClearBinding() "
        ''' <summary>
        ''' Removes data bindings from every EditBase, CalendarCombo and UICheckBox nested in the
        ''' pane, so binding them again does not add a second binding to the same property, which
        ''' WinForms rejects.
        ''' </summary>
        Public Sub ClearBinding()
            Dim currentControl As Control
            For Each currentControl In Me.Controls
                ClearBindingInternal(currentControl)
            Next
        End Sub
#End Region

        ''' <summary>
        ''' Only direct children are checked, so a UIRebar inside another container stays visible.
        ''' </summary>
        Public Sub HideToolbar()
            Dim currentControl As Control
            For Each currentControl In Me.Controls
                If TypeOf currentControl Is UIRebar Then
                    currentControl.Visible = False
                End If
            Next
        End Sub

#Region " ClosePane() "

        ''' <summary>
        ''' Public entry that subclasses may override; the base closes with no arguments.
        ''' </summary>
        Public Overridable Function PerformClosePane() As Boolean
            Return Me.ClosePane()
        End Function

        ''' <summary>
        ''' A nonzero ThreadsCount vetoes the close with a busy message. Otherwise an unfinished
        ''' worker is aborted, then the four steps below run in order, each only if the one before
        ''' returned True, and the result of the last step run is returned.
        ''' </summary>
        Protected Function ClosePane(ByVal ParamArray args() As Object) As Boolean

            If ThreadsCount = 0 Then
                ' A worker that is already in the Aborted state is not aborted again.
                If Not IsEmpty(_AsyncThread) AndAlso _AsyncThread.ThreadState <> System.Threading.ThreadState.Aborted Then

                    If Not Volatile.Read(_Finished) Then
                        ' thread is still executing,
                        ' abort it.
                        _AsyncThread.Abort()
                        ' Forcing _Finished True lets a later RefreshData start a new load instead
                        ' of treating the aborted worker as still running.
                        Thread.VolatileWrite(_Finished, True)
                    End If
                End If

                Dim result As Boolean = True

                ' Each step runs only when the one before returned True. The broadcaster,
                ' ClosePaneInternal and PostClosePaneInternal can each veto the close; the last
                ' step closes the pane as Close all Windows does, asking first when it is modified.
                If result Then
                    result = Broadcaster.Request(Me, Nothing, Nothing, TaskBroadcaster.TaskState.Closing, args)
                End If
                If result Then
                    result = ClosePaneInternal(args)
                End If
                If result Then
                    result = PostClosePane(args)
                End If
                If result Then
                    result = Broadcaster.Request(Me, Nothing, Nothing, TaskBroadcaster.TaskState.Close, args)
                End If

                Return result
            Else
                MessageForm.ShowMessage(Me.ParentForm, _
                                        TaskBroadcaster.MessageType.Information, _
                                        MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, _
                                        False, _
                                        0, _
                                        "Close Window", _
                                        "The window cannot be closed at this time", _
                                        "The window is currently busy.", _
                                        "Please wait a moment or two for the operation to complete and then try again.")
                Return False
            End If
        End Function

        ''' <summary>
        ''' Subclass veto point: returning False stops the close before PostClosePane and the Close
        ''' request.
        ''' </summary>
        Protected Overridable Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Reached only when the broadcaster and ClosePaneInternal have both allowed the close.
        ''' </summary>
        Protected Function PostClosePane(ByVal ParamArray args() As Object) As Boolean
            Return PostClosePaneInternal(args)
        End Function

        Protected Overridable Function PostClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
            Return True
        End Function

#End Region

#Region " InitMultiColumnCombo() "
        ''' <summary>
        ''' Sets up the drop-down columns for one ViewComboState layout, but only when the list has
        ''' no columns yet, so a second call leaves them alone; then adds an ascending sort on the
        ''' first column if the list has no sort key. listName is a String compared with enum
        ''' members, so it must hold the member's number as text, e.g. "2" selects CountryView.
        ''' </summary>
        Public Sub InitMultiColumnCombo(ByVal combo As ComboBox, ByVal listName As String)
            Dim sortKey As GridEXSortKey

            Select Case listName
                ' The country and standard layouts differ only in the field shown, Description
                ' versus Name, both keyed by Id.
                Case ViewComboState.CountryView
                    If combo.DropDownList.Columns.Count = 0 Then
                        combo.DropDownList.Columns.Add()
                        combo.DropDownList.ColumnHeaders = InheritableBoolean.True
                        combo.DropDownList.ColumnAutoResize = True
                        combo.DropDownList.GridLines = GridLines.Both
                        combo.DropDownList.DisplayMember = "Description"
                        combo.DropDownList.ValueMember = "Id"
                        combo.DropDownList.Columns(0).DataMember = "Description"
                    End If

                Case ViewComboState.StandardView
                    If combo.DropDownList.Columns.Count = 0 Then
                        combo.DropDownList.Columns.Add()
                        combo.DropDownList.ColumnHeaders = InheritableBoolean.True
                        combo.DropDownList.ColumnAutoResize = True
                        combo.DropDownList.GridLines = GridLines.Both
                        combo.DropDownList.DisplayMember = "Name"
                        combo.DropDownList.ValueMember = "Id"
                        combo.DropDownList.Columns(0).DataMember = "Name"
                    End If

                ' ItemsView shows five columns and displays Name. Captions are set by index, so
                ' the order of the Add calls decides which caption lands on which column.
                Case ViewComboState.ItemsView
                    If combo.DropDownList.Columns.Count = 0 Then
                        combo.DropDownList.DisplayMember = "Name"
                        combo.DropDownList.ValueMember = "Id"
                        combo.DropDownList.Columns.Add("CounterText", ColumnType.Text)
                        combo.DropDownList.Columns(0).Caption = "Item No."
                        combo.DropDownList.Columns.Add("Name", ColumnType.Text)
                        combo.DropDownList.Columns(1).Caption = "Item Code"
                        combo.DropDownList.Columns.Add("UpcNumber", ColumnType.Text)
                        combo.DropDownList.Columns(2).Caption = "UPC No."
                        combo.DropDownList.Columns.Add("ManufacturerName", ColumnType.Text)
                        combo.DropDownList.Columns(3).Caption = "Manufacturer"
                        combo.DropDownList.Columns.Add("Description", ColumnType.Text)
                        combo.DropDownList.Columns(4).Caption = "Description"
                    End If

                ' DatesView keeps Sequence and Scope as hidden columns. Sequence, being column 0,
                ' is what the default sort key below orders by.
                Case ViewComboState.DatesView
                    If combo.DropDownList.Columns.Count = 0 Then
                        combo.DropDownList.ColumnHeaders = InheritableBoolean.True
                        combo.DropDownList.ColumnAutoResize = True
                        combo.DropDownList.GridLines = GridLines.Both
                        combo.DropDownList.DisplayMember = "Description"
                        combo.DropDownList.ValueMember = "Id"
                        combo.DropDownList.Columns.Add("Sequence", ColumnType.Text)
                        combo.DropDownList.Columns(0).Visible = False
                        combo.DropDownList.Columns.Add("Description", ColumnType.Text)
                        combo.DropDownList.Columns.Add("Scope", ColumnType.Text)
                        combo.DropDownList.Columns(2).Visible = False
                    End If
                ' Carriers get a single Name column 120 wide, with no auto-resize or grid lines
                ' set.
                Case ViewComboState.CarriersView
                    If combo.DropDownList.Columns.Count = 0 Then
                        combo.DropDownList.ColumnHeaders = InheritableBoolean.True
                        combo.DropDownList.DisplayMember = "Name"
                        combo.DropDownList.ValueMember = "Id"
                        combo.DropDownList.Columns.Add("Name", ColumnType.Text)
                        combo.DropDownList.Columns(0).Caption = "Name"
                        combo.DropDownList.Columns(0).Width = 120
                    End If
            End Select

            ' The sort key is added once; a list that already has keys keeps them. With the
            ' ItemsView layout this sorts by CounterText.
            If combo.DropDownList.SortKeys.Count = 0 Then
                sortKey = New GridEXSortKey(combo.DropDownList.Columns(0), Janus.Windows.GridEX.SortOrder.Ascending)
                combo.DropDownList.SortKeys.Add(sortKey)
                Exit Sub
            End If
        End Sub
#End Region

#Region " ShowReportViewer() "
        Delegate Sub ShowReportViewerHandler(ByVal viewer As ReportViewer)
        ''' <summary>
        ''' May be reached from the viewer's ReportLoaded event off the UI thread. In that case it
        ''' calls itself again through AppForm.Invoke, so Show, Activate and SuspendProgressBar run
        ''' on the UI thread. Either way the ReportLoaded handler is removed afterwards.
        ''' </summary>
        Protected Sub ShowReportViewer(ByVal viewer As ReportViewer)
            If Me.InvokeRequired OrElse System.Threading.Thread.CurrentThread.IsThreadPoolThread Then
                Dim handler As New ShowReportViewerHandler(AddressOf ShowReportViewer)
                Dim args() As Object = New Object() {viewer}

                AppForm.Invoke(handler, args)
            Else
                viewer.Show()
                viewer.Activate()
                Me.AppForm.SuspendProgressBar()

            End If
            RemoveHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
        End Sub

        ''' <summary>
        ''' Event handler form of ShowReportViewer; the sender is expected to be the ReportViewer
        ''' that finished loading.
        ''' </summary>
        Protected Sub ReportViewer_ReportLoaded(ByVal sender As Object, ByVal e As EventArgs)
            Me.ShowReportViewer(CType(sender, ReportViewer))
        End Sub
#End Region

#Region " InvokeAsyncData() "

        Private Delegate Sub LoadEvent(ByVal args() As Object)
        Private Delegate Sub BindEvent(ByVal args() As Object)

        Protected Delegate Sub AsyncDelegate(ByVal args() As Object)
        ''' <summary>
        ''' Starts RetrieveAsyncData with BindData as its callback through the delegate's
        ''' BeginInvoke instead of ThreadManager. Unlike RefreshData, it neither disables the pane
        ''' nor sets IsInitializing, yet BindData still re-enables the pane and clears
        ''' IsInitializing.
        ''' </summary>
        Protected Sub InvokeAsyncData(ByVal args() As Object)
            Dim del As New LoadEvent(AddressOf RetrieveAsyncData)
            Dim c As AsyncCallback
            c = AddressOf BindData
            del.BeginInvoke(args, c, Nothing)

        End Sub
        ''' <summary>
        ''' Same, with the caller's own worker delegate and callback.
        ''' </summary>
        Protected Sub InvokeAsyncData(ByVal del As AsyncDelegate, ByVal c As AsyncCallback, ByVal args() As Object)

            del.BeginInvoke(args, c, Nothing)
        End Sub

        ''' <summary>
        ''' Worker side of the retrieve path. _RetrieveError is cleared before RetrieveDataInternal,
        ''' so BindData binds unless this run fails.
        ''' </summary>
        Protected Sub RetrieveAsyncData(ByVal args() As Object)
            Try
                _AsyncThread = Thread.CurrentThread
                Thread.VolatileWrite(_Finished, False)
                _RetrieveError = Nothing
                RetrieveDataInternal(args)

            Catch ex As Exception
                ' The error is kept for the bind, which shows it instead of binding. A worker that
                ' ClosePane aborts has no error to show.
                If Not TypeOf ex Is ThreadAbortException Then _RetrieveError = ex
            End Try

        End Sub
        ''' <summary>
        ''' Worker side of the edit path, with the same error capture as RetrieveAsyncData; it is
        ''' public so it can be the target of a WorkHandler.
        ''' </summary>
        Public Sub RetrieveDataForEdit(ByVal args() As Object)
            Try
                _AsyncThread = Thread.CurrentThread
                Thread.VolatileWrite(_Finished, False)
                _RetrieveError = Nothing
                RetrieveDataForEditInternal(args)
            Catch ex As Exception
                If Not TypeOf ex Is ThreadAbortException Then _RetrieveError = ex
            End Try
        End Sub

#End Region

#Region " Bind Data "
        ''' <summary>
        ''' Runs on the worker thread, so overrides must leave controls alone and keep their results
        ''' for BindDataInternal to read on the UI thread. An exception here stops the bind and
        ''' reaches Application.OnThreadException.
        ''' </summary>
        Protected Overridable Sub RetrieveDataInternal(ByVal args() As Object)
        End Sub
        ''' <summary>
        ''' Worker-side hook for RetrieveDataForReport; BindReportData receives its results on the
        ''' UI thread.
        ''' </summary>
        Protected Overridable Sub RetrieveReportDataInternal(ByVal args() As Object)
        End Sub
        ''' <summary>
        ''' Runs on the UI thread through Invoke from BindAsyncReportData, without the entity cache
        ''' lock InvokeBind takes.
        ''' </summary>
        Protected Overridable Sub BindReportData(ByVal i As IAsyncResult)
        End Sub
        ''' <summary>
        ''' Worker-side hook for RetrieveDataForItemActivity; exceptions from it are discarded by
        ''' the caller.
        ''' </summary>
        Protected Overridable Sub RetrieveItemActivityData(ByVal args() As Object)
        End Sub
        Protected Overridable Sub BindItemActivityData(ByVal i As IAsyncResult)
        End Sub
        ''' <summary>
        ''' Worker-side hook of the edit path, paired with BindDataForEditInternal.
        ''' </summary>
        Protected Overridable Sub RetrieveDataForEditInternal(ByVal args() As Object)
        End Sub
        Public Delegate Sub BinderHandler(ByVal i As IAsyncResult)
        Public Delegate Sub SetCommandBarDelegate(ByVal val As Integer)
        ''' <summary>
        ''' Callback of the retrieve path, run off the UI thread. It sets _Finished, then either
        ''' binds under the entity cache lock or reports the worker's error on the UI thread, then
        ''' re-enables the pane and sets first focus. The Finally clears IsInitializing last, after
        ''' BindDataForEnabled has read IsFirstLoad.
        ''' </summary>
        Protected Sub BindData(ByVal i As IAsyncResult)
            Dim args(0) As Object
            args(0) = i
            Try
                Dim handler As New BinderHandler(AddressOf BindDataInternal)
                Thread.VolatileWrite(_Finished, True)
                If IsNull(_RetrieveError) Then
                    InvokeBind(handler, args)
                Else
                    ' A retrieve that failed is not bound: its error goes to the application's
                    ' handler on the UI thread, as an error in a synchronous pane's load does.
                    Me.Invoke(New Action(Of Exception)(AddressOf Application.OnThreadException), _RetrieveError)
                End If
                ' Runs after either branch, so a failed retrieve still leaves the pane enabled.
                handler = New BinderHandler(AddressOf BindDataForEnabled)
                InvokeBind(handler, args)
            Catch ex As Exception
                Return
            Finally
                SetIsInitializing(False)
            End Try
        End Sub

        ''' <summary>
        ''' Ends the disabled state begun in RefreshData. Focus goes to FirstFocusControl only while
        ''' IsFirstLoad holds, so later refreshes do not move focus away from where the user is
        ''' typing.
        ''' </summary>
        Private Sub BindDataForEnabled(ByVal i As IAsyncResult)
            Me.Enabled = True
            If IsFirstLoad AndAlso Not IsNull(Me.FirstFocusControl) Then
                Me.FirstFocusControl.Focus()
            End If
        End Sub

        ''' <summary>
        ''' UI-thread hook of the retrieve path, run while GenericDBManager.Entities is locked.
        ''' </summary>
        Protected Overridable Sub BindDataInternal(ByVal i As IAsyncResult)
        End Sub

        ''' <summary>
        ''' Edit-path callback, like BindData except that its Finally runs before the enable step.
        ''' IsFirstLoad is therefore already False when BindDataForEnabled runs, and no first focus
        ''' is given on this path.
        ''' </summary>
        Protected Sub BindDataForEdit(ByVal i As IAsyncResult)
            Dim args(0) As Object
            args(0) = i
            Dim handler As BinderHandler
            Try
                handler = New BinderHandler(AddressOf BindDataForEditInternal)
                Thread.VolatileWrite(_Finished, True)
                If IsNull(_RetrieveError) Then
                    InvokeBind(handler, args)
                Else
                    Me.Invoke(New Action(Of Exception)(AddressOf Application.OnThreadException), _RetrieveError)
                End If
            Catch ex As Exception
            Finally
                SetIsInitializing(False)
            End Try
            handler = New BinderHandler(AddressOf BindDataForEnabled)
            InvokeBind(handler, args)


        End Sub
        ''' <summary>
        ''' UI-thread hook of the edit path, also run under the entity cache lock.
        ''' </summary>
        Protected Overridable Sub BindDataForEditInternal(ByVal i As IAsyncResult)
        End Sub

        ''' <summary>
        ''' Binds on the UI thread holding the data managers' cache, which another pane's worker may
        ''' be merging its answer into (GenericDBManager.ExecuteDataSet): a bind's reads met such a
        ''' merge and failed it, and that pane's retrieve with it.
        ''' </summary>
        Private Sub InvokeBind(ByVal handler As BinderHandler, ByVal args() As Object)
            ' The lock is taken inside the lambda, so it is held on the UI thread only for the
            ' bind itself and released before Invoke returns to the callback thread.
            Me.Invoke(New BinderHandler(Sub(i)
                                            SyncLock Obtavo.DataAccess.GenericDBManager.Entities
                                                handler(i)
                                            End SyncLock
                                        End Sub), args)
        End Sub
#End Region

        ''' <summary>
        ''' Shows the message and returns the button chosen; the caller decides what happens next.
        ''' </summary>
        Protected Function ShowSaveErrorMessage() As DialogResult
            Return MessageForm.ShowMessage(Me.ParentForm, _
                                           TaskBroadcaster.MessageType.[Error], _
                                           MessageBoxButtons.OK, _
                                           MessageBoxDefaultButton.Button1, _
                                           MessageBoxDefaultButton.Button1, _
                                           False, _
                                           0, _
                                           "Save Data", _
                                           "The Data Could not be Saved", _
                                           "Saving data error has occurred.", _
                                           "The window will now be closed.", _
                                           "You are trying to save data that is already being used by an other user.")
        End Function

#Region " ChangeEnableState() "
        ''' <summary>
        ''' Depth-first: children are set before their parent, so every nested control gets the same
        ''' Enabled value, not only the top level.
        ''' </summary>
        Private Sub ChangeEnabledState(ByVal currentControl As System.Windows.Forms.Control, ByVal enabledState As Boolean)

            For Each ctl As Control In currentControl.Controls
                If (ctl.Controls.Count > 0) Then
                    ChangeEnabledState(ctl, enabledState)
                End If
                ctl.Enabled = enabledState
            Next

        End Sub

#End Region

#Region " OpenPane() "
        ''' <summary>
        ''' Passes the request to the main form, so it needs the pane to be hosted in a MainAppForm;
        ''' AppForm is Nothing otherwise.
        ''' </summary>
        Protected Function OpenPane(ByVal paneName As String, ByVal parentPane As GenericPane, ByVal node As TreeNode, ByVal forEdit As Boolean, ByVal ParamArray loadArgs() As Object) As Boolean
            Return Me.AppForm.OpenPane(paneName, parentPane, node, forEdit, loadArgs)
        End Function
#End Region

#Region " OpenSubPane() "
        ''' <summary>
        ''' Opens a child pane with this pane as its parent and its ActiveNode as the tree node.
        ''' </summary>
        Protected Function OpenSubPane(ByVal paneName As String, ByVal forEdit As Boolean, ByVal ParamArray loadArgs() As Object) As Boolean
            Return Me.OpenPane(paneName, Me, Me.ActiveNode, forEdit, loadArgs)
        End Function
#End Region

#Region " GetTaskIdentifier() "
        ''' <summary>
        ''' The default is GENERIC_ followed by a fresh number from the broadcaster, e.g. GENERIC_7
        ''' when the broadcaster hands out 7. loadArgs is ignored here but passed so overrides can
        ''' build the identifier from it.
        ''' </summary>
        Protected Overridable Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "GENERIC_" & _TaskBroadcaster.GetNewTaskIdentifier.ToString
        End Function
#End Region

#Region " Edit Mode Methods "
        Protected Sub RequestEditMode()

        End Sub
        ''' <summary>
        ''' The flag is set before the hook runs, so overrides already see IsEditable True.
        ''' </summary>
        Protected Sub BeginEdit()
            Me._IsEditable = True
            Me.BeginEditInternal()
        End Sub
        ''' <summary>
        ''' The flag is cleared before EndEditInternal, so overrides already see IsEditable False.
        ''' </summary>
        Protected Sub EndEdit()
            Me._IsEditable = False
            Me.EndEditInternal()
        End Sub
        ''' <summary>
        ''' The base enables only direct children; nested controls keep their own Enabled value.
        ''' </summary>
        Protected Overridable Sub BeginEditInternal()
            Dim c As Control
            For Each c In Me.Controls
                c.Enabled = True
            Next
        End Sub
        Protected Overridable Sub EndEditInternal()

        End Sub

#End Region

#Region " UndoEdit() "

        ''' <summary>
        ''' Recurses until it meets an EditBase, undoes its last change and clears its undo buffer,
        ''' so a second undo cannot apply it again. Children of an EditBase are not visited.
        ''' </summary>
        Private Sub UndoEdit(ByVal currentControl As Control)
            If TypeOf currentControl Is EditBase Then
                Dim ctl As EditBase = currentControl
                ctl.Undo()
                ctl.ClearUndo()
            Else
                For Each box As Control In currentControl.Controls
                    UndoEdit(box)
                Next
            End If
        End Sub

#End Region

#Region " ClearBindingInternal() "
        ''' <summary>
        ''' Stops at the first bindable control on each branch, so controls nested inside one keep
        ''' their bindings.
        ''' </summary>
        Private Sub ClearBindingInternal(ByVal currentControl As Control)
            If TypeOf currentControl Is EditBase Or TypeOf currentControl Is CalendarCombo Or TypeOf currentControl Is UICheckBox Then
                currentControl.DataBindings.Clear()
            Else
                For Each box As Control In currentControl.Controls
                    ClearBindingInternal(box)
                Next
            End If
        End Sub
#End Region

#Region " UpdateComboData() "
        ''' <summary>
        ''' Turns a combo's choice into a loaded entity. With no selected index, the typed text is
        ''' set as Name, saved with Update and reloaded by datum.Id. Otherwise the selected record
        ''' is loaded, by SelectedValue when that is set and by the selected item's Value when it is
        ''' not. Unlike the ComboBox overload, empty text is not rejected here.
        ''' </summary>
        Protected Function UpdateComboData(ByVal combo As UIComboBox, _
                                           ByVal datum As DataAwareManager) As DataAwareManager
            If combo.SelectedIndex = -1 Then
                datum.Name = combo.Text
                datum.Update()
                datum.Load(datum.Id)
            Else
                If Not IsEmpty(combo.SelectedValue) Then
                    datum.Load(combo.SelectedValue)
                Else
                    datum.Load(combo.Items(combo.SelectedIndex).Value)
                End If
            End If
            Return datum
        End Function
        ''' <summary>
        ''' The selected item is cast to DataAwareManager, so the combo's items must be of that
        ''' type. Only its Id is used, and datum is reloaded from it rather than the item itself
        ''' being returned.
        ''' </summary>
        Protected Function UpdateComboData(ByVal combo As MultiColumnComboBox, _
                                           ByVal datum As DataAwareManager) As DataAwareManager
            If combo.SelectedIndex = -1 Then
                datum.Name = combo.Text
                datum.Update()
                datum.Load(datum.Id)
            Else
                Dim itemId As Integer = CType(combo.SelectedItem, DataAwareManager).Id

                datum.Load(itemId)
            End If
            Return datum
        End Function
        ''' <summary>
        ''' Same as the MultiColumnComboBox overload, for MultiColumnCombo.
        ''' </summary>
        Protected Function UpdateComboData(ByVal combo As MultiColumnCombo, _
                                           ByVal datum As DataAwareManager) As DataAwareManager
            If combo.SelectedIndex = -1 Then
                datum.Name = combo.Text
                datum.Update()
                datum.Load(datum.Id)
            Else
                Dim itemId As Integer = CType(combo.SelectedItem, DataAwareManager).Id

                datum.Load(itemId)
            End If
            Return datum
        End Function
        ''' <summary>
        ''' With no selection and empty text this overload returns Nothing instead of saving a blank
        ''' name, so callers must handle Nothing.
        ''' </summary>
        Protected Function UpdateComboData(ByVal combo As ComboBox, _
                                           ByVal datum As DataAwareManager) As DataAwareManager
            If combo.SelectedIndex = -1 Then
                If combo.Text = String.Empty Then
                    Return Nothing
                End If
                datum.Name = combo.Text
                datum.Update()
                datum.Load(datum.Id)
            Else
                Dim itemId As Integer = CType(combo.SelectedItem, DataAwareManager).Id

                datum.Load(itemId)
            End If
            Return datum
        End Function
        ''' <summary>
        ''' Typed text is stored as Description, and Name is filled with the fixed text Name; e.g.
        ''' typing Pallet saves Name "Name" and Description "Pallet". Empty text returns Nothing.
        ''' </summary>
        Protected Function UpdateDescriptionComboData(ByVal combo As ComboBox, _
                                                      ByVal datum As DataAwareManager) As DataAwareManager
            If combo.SelectedIndex = -1 Then
                If combo.Text = String.Empty Then
                    Return Nothing
                End If
                datum.Name = "Name"
                datum.Description = combo.Text
                datum.Update()
                datum.Load(datum.Id)
            Else
                Dim itemId As Integer = CType(combo.SelectedItem, DataAwareManager).Id

                datum.Load(itemId)
            End If
            Return datum
        End Function
#End Region

#Region " RefreshDataInternal() "
        ''' <summary>
        ''' Hook for the synchronous refresh path, run on the caller's thread.
        ''' </summary>
        Protected Overridable Sub RefreshDataInternal(ByVal ParamArray args() As Object)
        End Sub
#End Region

#Region " RefreshEditInternal() "
        ''' <summary>
        ''' Hook for the synchronous branch of RefreshEdit.
        ''' </summary>
        Protected Overridable Sub RefreshEditInternal()
        End Sub
#End Region

#Region " SetCommandBar() "
        ''' <summary>
        ''' Runs on the UI thread each time ThreadsCount is set, with the new count.
        ''' </summary>
        Protected Overridable Sub SetCommandBarControlsInternal(ByVal value As Integer)
        End Sub
#End Region

#Region " TaskClosing() "
        ''' <summary>
        ''' Called for TaskClosing broadcasts sent by other senders, with the task and the arguments
        ''' of the broadcast.
        ''' </summary>
        Protected Overridable Sub TaskClosing(ByVal task As ITaskListener, ByVal ParamArray args() As Object)

        End Sub
#End Region

#Region " SaveData() "

        ''' <summary>
        ''' Validates, then saves; IsModified is cleared only when SaveDataInternal returns True,
        ''' and invalid data shows an error and skips the save. ValidatePane also re-enables the
        ''' pane when ShouldBeEnabled holds, whatever the outcome.
        ''' </summary>
        Protected Function SaveData() As Boolean
            Dim validated As Boolean = Me.ValidatePane(Me.PaneValidator)
            Dim success As Boolean = False

            If validated Then
                success = Me.SaveDataInternal()
                If success Then
                    Me.IsModified = False
                End If
            Else
                MessageForm.ShowMessage(Me.ParentForm, _
                                        TaskBroadcaster.MessageType.[Error], _
                                        MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, _
                                        False, _
                                        0, _
                                        "Save Form", _
                                        "The form cannot be saved", _
                                        "Some of the fields on this form contain invalid data.", _
                                        "Please correct the marked errors.")
            End If

            Return success
        End Function

        ''' <summary>
        ''' With no Return the base gives the Boolean default, False, so SaveData reports failure
        ''' unless a subclass overrides this.
        ''' </summary>
        Protected Overridable Function SaveDataInternal() As Boolean

        End Function

        ''' <summary>
        ''' Called by RefreshData whenever PaneValidator is Nothing; the base does nothing.
        ''' </summary>
        Protected Overridable Sub BackUpValidation()

        End Sub

#End Region

#Region " EditComboBoxItems() "
        ''' <summary>
        ''' Opens a ComboListViewPane modally over the combo's collection. The current item is
        ''' passed in unless the combo's text is not in its list. On OK the collection is set as the
        ''' data source again, and the selection becomes the pane's focused entity, or failing that
        ''' the earlier item if the collection still contains it.
        ''' </summary>
        Protected Sub EditComboBoxItems(ByVal currCombo As ComboBox, ByVal itemsType As System.Type, ByVal entityUserName As String, ByVal collectionUserName As String)
            Dim v As GenericEntityCollection = currCombo.DataSource

            Dim focusedEntity As GenericEntity = Nothing
            If Not currCombo.NotInList Then
                focusedEntity = currCombo.SelectedItem
            End If
            ' The pane type is found by its full name through CreatePane and is given this pane's
            ' parent, not this pane, as its parent.
            Dim paneName As String = "Obtavo.Windows.Forms.Panes.ComboListViewPane"
            Dim pane As ComboListViewPane = CType(GenericPane.CreatePane(paneName, Me.ParentPane), ComboListViewPane)
            Dim result As DialogResult = Me.OpenModalPane(pane, itemsType, v, entityUserName, collectionUserName, focusedEntity)

            ' Any other result leaves the combo's source and value as they were.
            If result = DialogResult.OK Then
                currCombo.DataSource = v
                currCombo.Refresh()

                If Not IsNull(pane.FocusedEntity) Then
                    currCombo.Value = pane.FocusedEntity.Id
                ElseIf Not IsEmpty(focusedEntity) AndAlso v.Contains(focusedEntity) Then
                    currCombo.Value = focusedEntity.Id
                End If

            End If
        End Sub
#End Region

#Region " TaskBroadcaster Event Handlers "
        ''' <summary>
        ''' Every pane attached to the broadcaster sees every broadcast. The ones this pane sent
        ''' drive its own lifecycle, while those from other senders only hide it on Closed or pass
        ''' TaskClosing on.
        ''' </summary>
        Private Sub GenericPane_Broadcast(ByVal sender As Object, ByVal e As TaskBroadcastEventArgs) Handles _TaskBroadcaster.Broadcast
            If sender Is Me Then
                Select Case e.TaskState
                    Case TaskBroadcaster.TaskState.Loading

                        LoadPane(e.Arguments)

                    ' Ends any edit first, so IsEditable is False, then disposes the pane.
                    Case TaskBroadcaster.TaskState.Closing
                        If Me.IsEditable Then
                            Me.EndEdit()
                        End If
                        Me.Dispose()

                    Case TaskBroadcaster.TaskState.MakingActive
                        Me.Show()

                    Case TaskBroadcaster.TaskState.MakingEditable
                        Me.BeginEdit()

                    Case TaskBroadcaster.TaskState.ManualRefresh

                        RefreshData(e.Arguments)

                    ' These states are accepted with no action.
                    Case TaskBroadcaster.TaskState.MakingInEditable, TaskBroadcaster.TaskState.MakingInactive, TaskBroadcaster.TaskState.AutoSaveData, TaskBroadcaster.TaskState.TaskClosing, TaskBroadcaster.TaskState.Closed

                End Select


            Else
                Select Case e.TaskState
                    Case TaskBroadcaster.TaskState.Closed

                        ' Any error from Hide is discarded, so a Closed broadcast never stops
                        ' here.
                        Try
                            Me.Hide()
                        Catch ex As Exception
                        End Try

                    Case TaskBroadcaster.TaskState.TaskClosing
                        Me.TaskClosing(e.Task, e.Arguments)

                End Select
            End If
        End Sub
        Private Delegate Sub CacheMessageHandler(ByVal sender As Object, ByVal e As MessageEventArgs)
        Private Delegate Sub CallBack()
        ''' <summary>
        ''' Re-enters itself on the UI thread when needed. After that, only the main form's current
        ''' pane reacts: it shows the conflict or network message, then reloads by calling the
        ''' threaded RefreshData overload directly, which has no overlap check.
        ''' </summary>
        Private Sub TaskBroadcaster_BroadcastCacheMessage(ByVal sender As Object, ByVal e As MessageEventArgs) Handles _TaskBroadcaster.BroadcastCacheMessage
            If InvokeRequired Then
                Dim myHandler As New CacheMessageHandler(AddressOf TaskBroadcaster_BroadcastCacheMessage)
                Dim args() As Object = New Object() {sender, e}
                Invoke(myHandler, args)

            ElseIf AppForm.CurrentPane.Equals(Me) Then
                Select Case e.Message.MessageTypeId
                    Case GenericMessage.Messages.Modified
                        MessageForm.ShowMessage(Me.ParentForm, _
                                                TaskBroadcaster.MessageType.[Error], _
                                                MessageBoxButtons.OK, _
                                                MessageBoxDefaultButton.Button1, _
                                                MessageBoxDefaultButton.Button1, _
                                                False, _
                                                0, _
                                                "Data Version Conflict", _
                                                "Unable to perform the requested operation", _
                                                "It appears that you are working on an old version of the data.", _
                                                "This can happen when more than one person works on the same data at the same time.", _
                                                "It is recommended that you refresh your data and try again in a few moments.")
                    Case GenericMessage.Messages.NetworkMessage

                        ShowConnectionErrorMessage(e.Message)

                End Select
                ' The reload runs for every message type, not only the two handled above.
                Me.RefreshData(RefreshState.RetrieveData)
            End If
        End Sub
        Delegate Sub ShowMessageHandler(ByVal msg As GenericMessage)
        ''' <summary>
        ''' Marshals itself to the UI thread when needed; msg.Args goes to ShowMessage as the last
        ''' argument, after a run of Nothing arguments.
        ''' </summary>
        Public Sub ShowConnectionErrorMessage(ByVal msg As GenericMessage)

            If Me.InvokeRequired Then
                Dim myHandler As New ShowMessageHandler(AddressOf ShowConnectionErrorMessage)
                Dim args() As Object = New Object() {msg}
                Me.Invoke(myHandler, args)
            Else
                Dim messageArgs As String = msg.Args
                MessageForm.ShowMessage(Me.ParentForm, _
                                      TaskBroadcaster.MessageType.[Error], _
                                      MessageBoxButtons.OK, _
                                      MessageBoxDefaultButton.Button1, _
                                      MessageBoxDefaultButton.Button1, _
                                      True, _
                                      0, _
                                      "Network Error", _
                                      "The requested operation failed", _
                                      "A problem with the network has occurred that interfered with the current operation.", _
                                      "Please try the operation again.", _
                                      "If the error occurs again, it may indicate that the connection to the server has been lost (perhaps the server has been shut down).", _
                                      "Exiting the application and restarting it may resolve the issue.", _
                                      "Contact your system administrator for help.", _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      Nothing, _
                                      messageArgs)
            End If

        End Sub

#End Region

#Region " Handle Printing "
        ''' <summary>
        ''' Runs for each page as it prints, so the footer shows that page's number, e.g. Page 2,
        ''' and today's date in the current culture's short date format.
        ''' </summary>
        Private Sub HandlePrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)

            Dim doc As GridEXPrintDocument = CType(sender, GridEXPrintDocument)
            doc.PageFooterCenter = "Page " & doc.Page

            doc.PageFooterLeft = DateTime.Today.ToString("d")
        End Sub
#End Region

#Region " HandleCreated "
        Private Sub GenericPane_HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        End Sub
#End Region

#Region " Refetch() "
        ''' <summary>
        ''' Rebinds a grid while keeping its first layout: the layout string is saved, the data
        ''' source and layouts are cleared, a new layout built from the saved string is added back,
        ''' and the source is assigned again. A grid with no layouts is left as it is.
        ''' </summary>
        Private Shared Sub RefreshGrid(ByVal grid As GridEX, ByVal source As GenericCollection)
            If grid.Layouts.Count > 0 Then
                Dim LayoutString As String = grid.Layouts(0).LayoutString
                grid.DataSource = Nothing
                grid.Layouts(0).LayoutString = Nothing
                Dim l As GridEXLayout = New GridEXLayout()
                l.LayoutString = LayoutString
                grid.Layouts.Clear()
                grid.Layouts.AddRange(New GridEXLayout() {l})
                grid.DataSource = source
            End If
        End Sub
        ''' <summary>
        ''' control is typed Object and its Controls member is resolved at run time. The walk is
        ''' depth-first but does not go into MultiColumnCombo controls, so grids inside them are not
        ''' rebound; each GridEX bound to a GenericCollection is rebound to the same collection.
        ''' </summary>
        Private Shared Sub Refetch(ByVal control As Object)
            For Each currentControl As Control In control.Controls
                If currentControl.Controls.Count > 0 AndAlso Not TypeOf currentControl Is Janus.Windows.GridEX.EditControls.MultiColumnCombo Then
                    Refetch(currentControl)
                End If
                If TypeOf currentControl Is Janus.Windows.GridEX.GridEX Then
                    Dim grid As GridEX = currentControl
                    If TypeOf grid.DataSource Is GenericCollection Then
                        Dim v As GenericCollection = grid.DataSource
                        RefreshGrid(grid, grid.DataSource)

                    End If
                End If
            Next
        End Sub
#End Region

#Region " CreatePane() "
        ''' <summary>
        ''' Creates a pane by type name through reflection and links it to parentPane. Type.GetType
        ''' without an assembly name searches only the calling assembly and mscorlib, so a pane
        ''' outside this assembly needs an assembly-qualified name. An empty name returns Nothing,
        ''' while an unknown name makes GetType return Nothing and CreateInstance throw.
        ''' </summary>
        Public Shared Function CreatePane(ByVal paneName As String, ByVal parentPane As GenericPane) As GenericPane
            Dim pane As GenericPane = Nothing

            If Not IsEmpty(paneName) Then
                Dim paneType As Type = Type.GetType(paneName)
                Dim newPane As Object = Activator.CreateInstance(paneType)
                Dim createdPane As GenericPane = newPane
                createdPane._ParentPane = parentPane
                pane = createdPane
            End If

            Return pane
        End Function
#End Region

#Region " GetErrorMessages() "
        ''' <summary>
        ''' Collects the provider's message for parent and each descendant by recursing through
        ''' Controls, adding two line breaks after each level's own message. Each level trims its
        ''' result before returning it.
        ''' </summary>
        Public Function GetErrorMessages(ByVal provider As ErrorProvider, ByVal parent As Control) As String
            Dim result As String = provider.GetError(parent) & Environment.NewLine & Environment.NewLine
            Dim currentControl As Control
            For Each currentControl In parent.Controls
                result = result & GetErrorMessages(provider, currentControl)
            Next

            Return result.Trim()
        End Function
#End Region

#Region " ValidateComboBox() "
        ''' <summary>
        ''' Invalid only when nothing is selected and no text is typed, so typed text that is not in
        ''' the list passes. Setting an empty message clears any earlier error icon on the combo.
        ''' </summary>
        Protected Function ValidateComboBox(ByVal provider As ErrorProvider, ByVal combo As UIComboBox, _
                                            ByVal emptyMessage As String) As Boolean
            Dim message As String = String.Empty

            If combo.SelectedIndex = -1 _
                AndAlso IsEmpty(combo.Text) Then
                message = emptyMessage
            End If

            provider.SetError(combo, message)

            Return IsEmpty(message)
        End Function
#End Region

#Region " ValidateTextBox() "
        ''' <summary>
        ''' An empty emptyMessage turns the check off: the box is then always valid and any earlier
        ''' error is cleared.
        ''' </summary>
        Protected Function ValidateTextBox(ByVal provider As ErrorProvider, ByVal text As EditBox, _
                                           ByVal emptyMessage As String) As Boolean
            Dim message As String = String.Empty

            If Not IsEmpty(emptyMessage) AndAlso IsEmpty(text.Text) Then
                message = emptyMessage
            End If

            provider.SetError(text, message)

            Return IsEmpty(message)
        End Function
#End Region

#Region " ValidatePane() "
        Public Delegate Function ValidateHandelr(ByVal validator As TextBoxValidator) As Boolean

        ''' <summary>
        ''' A Nothing validator counts as valid. The pane is re-enabled afterwards whenever
        ''' ShouldBeEnabled holds, whatever the result.
        ''' </summary>
        Protected Overloads Function ValidatePane(ByVal validator As TextBoxValidator) As Boolean

            Dim validated As Boolean = True
            If Not IsEmpty(validator) Then
                validated = validator.ValidateAll()
            End If
            If ShouldBeEnabled Then
                Me.Enabled = True
            End If
            Return validated
        End Function

        ''' <summary>
        ''' IValidatorPane entry that may be called from any thread: it runs the overload above on
        ''' the UI thread through Invoke and returns its Boolean. It also sets _Finished True before
        ''' validating.
        ''' </summary>
        Protected Overloads Function ValidatePane() As Boolean

            Dim handler As New ValidateHandelr(AddressOf ValidatePane)
            Dim args() As Object = New Object() {Me.PaneValidator}
            Thread.VolatileWrite(_Finished, True)
            Return CBool(MyBase.Invoke(handler, args))
        End Function
        ''' <summary>
        ''' Private, so outside callers reach it through IValidatorPane and subclasses through the
        ''' protected overloads.
        ''' </summary>
        Private Function ValidatePane1() As Boolean Implements Obtavo.Common.IValidatorPane.ValidatePane
            Return Me.ValidatePane()
        End Function
#End Region

#Region " GenericPane_Load() "
        ''' <summary>
        ''' Gives the message summary the same icon the error provider shows beside fields; skipped
        ''' unless the box, the provider and its icon are all set.
        ''' </summary>
        Private Sub GenericPane_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            If Not PaneErrorBox Is Nothing AndAlso Not PaneErrorProvider Is Nothing AndAlso Not PaneErrorProvider.Icon Is Nothing Then
                PaneErrorBox.ErrorImage = PaneErrorProvider.Icon.ToBitmap
            End If
        End Sub
#End Region


        ''' <summary>
        ''' These handlers fire for keys the pane itself receives; ProcessCmdKey below also sees
        ''' keys pressed in child controls.
        ''' </summary>
        Private Sub GenericPane_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
            Me.IsModified = True

        End Sub

        Private Sub GenericPane_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
            Me.IsModified = True

        End Sub

        Private Sub GenericPane_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
            Me.IsModified = True

        End Sub

        ''' <summary>
        ''' Called for key presses in child controls as well as the pane itself. Any key outside the
        ''' navigation and function-key list marks the pane modified, and every key is passed to the
        ''' base, so none is swallowed. keyData includes modifier bits, so Shift+Tab does not equal
        ''' Keys.Tab and marks the pane modified, as does Ctrl+C.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


            ' Once the pane is modified, every key passes on untouched to the base.
            If (Me.IsModified) Then
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If


            If (keyData = Keys.Alt Or keyData = Keys.BrowserBack Or keyData = Keys.Cancel Or _
               keyData = Keys.Capital Or keyData = Keys.Control Or keyData = Keys.Down Or _
               keyData = Keys.Enter Or keyData = Keys.End Or keyData = Keys.Escape Or _
               keyData = Keys.F1 Or keyData = Keys.F10 Or keyData = Keys.F11 Or keyData = Keys.F12 _
               Or keyData = Keys.F2 Or keyData = Keys.F3 Or keyData = Keys.F4 Or keyData = Keys.F5 _
               Or keyData = Keys.F6 Or keyData = Keys.F7 Or keyData = Keys.F8 Or keyData = Keys.F9 _
               Or keyData = Keys.LControlKey Or keyData = Keys.Left Or keyData = Keys.LShiftKey Or _
               keyData = Keys.NumLock Or keyData = Keys.PageDown Or keyData = Keys.PageUp Or _
               keyData = Keys.Pause Or keyData = Keys.Print Or keyData = Keys.PrintScreen Or keyData = Keys.RControlKey _
               Or keyData = Keys.Return Or keyData = Keys.Right Or keyData = Keys.Shift Or _
               keyData = Keys.ShiftKey Or keyData = Keys.Tab) Then
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If

            Me.IsModified = True
            Return MyBase.ProcessCmdKey(msg, keyData)

        End Function

#End Region

#Region "Consts"
        Public Enum ReportViewStatus
            CrystalReport
            JanusReport
        End Enum
#End Region

#Region " CategoryState Enum "
        Protected Enum CategoryState
            None
            Add
            Edit
        End Enum
#End Region

#Region " ViewComboState Enum "
        ''' <summary>
        ''' Values run 0 to 4 in declaration order. InitMultiColumnCombo compares its string
        ''' listName with them, so callers pass the number as text.
        ''' </summary>
        Protected Enum ViewComboState
            StandardView
            ItemsView
            CountryView
            DatesView
            CarriersView
        End Enum
#End Region

#Region " RefreshState Enum "
        ''' <summary>
        ''' Explicit values 1 and 2. RefreshData(RefreshState) treats every value other than
        ''' RetrieveData, including 0, as Edit.
        ''' </summary>
        Public Enum RefreshState
            Edit = 1
            RetrieveData = 2
        End Enum
        ''' <summary>
        ''' Member names repeat three COMMAND_ constant names, but the enum values are 0 to 2 and
        ''' unrelated to those constants' strings.
        ''' </summary>
        Public Enum BillOfLadingReportStatus
            COMMAND_GenerateImmediately
            COMMAND_EditBeforeGenerating
            COMMAND_ConsolidateWorkOrders
        End Enum

#End Region

    End Class
End Namespace
