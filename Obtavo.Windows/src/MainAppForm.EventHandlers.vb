' Holds MainAppForm's event handling: it turns tree-node selections, command-bar clicks, side-bar
' clicks and pane broadcasts into pane openings, dialogs, clipboard edits on the focused text box,
' logout or exit. The field _CurrentPane ties the handlers together. The broadcast handler sets it
' on Activated and clears it on Closing. UpdateTitle, GetTextBoxControl, the close button and the
' key-down handler all read it, so they act on whichever pane was activated last. Every path that
' adds an order checks the license key "AddOrder" before calling OpenPane. Two timers drive the
' status-bar clock and a progress bar that bounces between its ends.
Imports Obtavo.Common

Imports Obtavo.BusinessLogic

Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes

Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.ButtonBar
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.StatusBar

Imports System.Threading

Partial Public Class MainAppForm
    Inherits TaskForm
    Implements IProgrssBarIndicator


#Region " Update Title "

    ''' <summary>
    ''' Builds the caption as owner name, pane title and form title joined by " - ". For example,
    ''' owner "North", pane title "Items" and form Title "Main" give "North - Items - Main". With no
    ''' current owner it gives "Items - Main". It reads _CurrentPane.Title without a Nothing check,
    ''' so it expects a current pane to be set. It also reads AppUser.CurrentOwner, so AppUser must
    ''' be set.
    ''' </summary>
    Public Overrides Sub UpdateTitle()

        Dim _CompanyName As String
        Dim AppUser As UserEntity = Me.AppUser
        Dim _Owner As OwnerEntity = AppUser.CurrentOwner


        ' With no owner, the prefix stays empty and the caption starts with the pane title.
        _CompanyName = String.Empty

        If Not _Owner Is Nothing Then
            _CompanyName = _Owner.Name + " - "
        End If

        ' The panel caption is set first because the next line reads it back to build the form
        ' caption.
        Me.ContentUPanel.Text = _CurrentPane.Title
        Me.Text = _CompanyName + Me.ContentUPanel.Text + " - " + Me.Title

    End Sub

#End Region

#Region " Task Broadcast Factory "

    ''' <summary>
    ''' Gives the base TaskForm the fixed key "MAIN" for this form; every instance of the form
    ''' returns the same key.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier() As String

        Return "MAIN"

    End Function

#End Region

#Region " Set Carton"

    ''' <summary>
    ''' Builds a new ratio entity for the current owner with system status Active, a placeholder
    ''' name, zero depth, height, weight and width, and a ratio of 1. Only IsDefault depends on the
    ''' argument. The method just builds and returns the entity; nothing here stores it.
    ''' </summary>
    Private Function SetCarton(ByVal isDefault As Boolean) As RatioEntity

        Dim _DefaultCarton As RatioEntity
        _DefaultCarton = New RatioEntity(AppUser.CurrentOwner)

        _DefaultCarton.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        _DefaultCarton.Name = "default name"

        ' The two branches give IsDefault the same value as the isDefault argument.
        If isDefault Then
            _DefaultCarton.IsDefault = True
        Else
            _DefaultCarton.IsDefault = False
        End If

        _DefaultCarton.Depth = Decimal.Zero
        _DefaultCarton.Height = Decimal.Zero
        ' Ratio is the only numeric field that is not zero; it starts at 1.
        _DefaultCarton.Ratio = 1
        _DefaultCarton.Weight = Decimal.Zero
        _DefaultCarton.Width = Decimal.Zero

        Return _DefaultCarton

    End Function

#End Region

#Region " Task Closing "

    ''' <summary>
    ''' Reacts only to GenericPane tasks. When a WorkOrderAddEditPane closes, it removes the entry
    ''' -1 from the owner's unposted work orders. The add-work-order commands below pass the same -1
    ''' to OpenPane when they open that pane. Other pane types and non-pane tasks are ignored.
    ''' </summary>
    Protected Overrides Sub TaskClosing(ByVal task As ITaskListener, ByVal ParamArray args() As Object)

        If TypeOf task Is GenericPane Then

            Dim _GenTask = CType(task, GenericPane)

            ' A pane whose parent is another task is left to that parent. Panes with no parent, or
            ' with this form as parent, go on.
            If Not _GenTask.ParentTask Is Nothing AndAlso Not _GenTask.ParentTask Is Me Then Exit Sub

            If TypeOf _GenTask Is WorkOrderAddEditPane Then

                Dim _Owner As OwnerEntity = Me.AppUser.CurrentOwner

                ' Each link is checked in turn, so a missing owner or list skips the removal.
                ' Contains guards Remove, so a list without -1 is left as it is.
                If Not _Owner Is Nothing AndAlso _
                    Not _Owner.UnPostedWorkOrders Is Nothing AndAlso _
                    _Owner.UnPostedWorkOrders.Contains(-1) Then
                    _Owner.UnPostedWorkOrders.Remove(-1)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Nothing is returned when _CurrentPane is Nothing. The first
    ''' matching type wins, so the order of the checks matters if a control matches more than
    ''' one. Nothing is returned when no text box is found.
    ''' </summary>
    Private Function GetTextBoxControl() As TextBox

        If _CurrentPane Is Nothing Then Return Nothing

        If TypeOf _CurrentPane.ActiveControl Is TextBox Then

            Return CType(_CurrentPane.ActiveControl, TextBox)

        ElseIf TypeOf _CurrentPane.ActiveControl Is CalendarCombo Then

            Dim _CalendarCombo As CalendarCombo
            _CalendarCombo = CType(_CurrentPane.ActiveControl, CalendarCombo)

            ' For a CalendarCombo, its inner text box is returned, so copy, cut, paste and undo
            ' act on the date text.
            Return _CalendarCombo.TextBox

        ElseIf TypeOf _CurrentPane.ActiveControl Is EditBoxControl Then

            Return CType(_CurrentPane.ActiveControl, EditBoxControl).InternalEditBox.TextBox

        ElseIf TypeOf _CurrentPane.ActiveControl Is NumericBoxControl Then

            Return CType(_CurrentPane.ActiveControl, NumericBoxControl).InteralEditBox.TextBox

        ElseIf TypeOf _CurrentPane.ActiveControl Is EditBase Then

            Dim _EditBase As EditBase

            _EditBase = CType(_CurrentPane.ActiveControl, EditBase)

            ' Only the direct children of the EditBase are searched. The first TextBox found is
            ' returned, and nested text boxes are not reached.
            For Each iControl As Control In _EditBase.Controls

                If TypeOf iControl Is TextBox Then

                    Return CType(iControl, TextBox)

                End If
            Next

        End If

        Return Nothing

    End Function

#End Region

#Region " Status Bar Info "

    ''' <summary>
    ''' Runs on every TimeDisplayTimer tick. It refreshes the clock panel and stops the progress bar
    ''' once the thread pool shows no busy worker threads.
    ''' </summary>
    Private Sub StatusBarInfo()

        Dim _TimerPanel As UIStatusBarPanel = MainStatusBar.Panels(STATUS_Time)
        ' This date text is replaced later in the same call by the full time text.
        _TimerPanel.Text = Date.Today.ToString("d")

        Dim MinThreadNumer As Integer
        Dim MaxThreadNumber As Integer
        Dim AvaiableThreadNumber As Integer
        Dim DiffThreadNumber As Integer

        ' GetMaxThreads fills the worker and completion-port maxima. GetAvailableThreads fills the
        ' available worker count into MinThreadNumer, despite its name.
        ThreadPool.GetMaxThreads(MaxThreadNumber, DiffThreadNumber)
        ThreadPool.GetAvailableThreads(MinThreadNumer, AvaiableThreadNumber)

        ' When available workers equal the maximum, no pool worker is in use. For example, maximum
        ' 1023 and available 1023 stops the bar, while available 1021 leaves it running.
        If MaxThreadNumber = MinThreadNumer AndAlso LoadingProgressBar.Visible Then
            RealStopProgressBar()
        End If

        ' CStr(Date.Now) formats the date and time in the current culture before it goes through
        ' StringManager.
        Dim _CurrentTime As String = New StringManager(CStr(Date.Now)).ToString

        _TimerPanel.Text = _CurrentTime
        _TimerPanel.ToolTipText = _CurrentTime
        ' The width is reset to 200 on every tick.
        _TimerPanel.Width = 200

    End Sub

#End Region

#Region " PreLoad "

    ''' <summary>
    ''' Uses args(0) as a key to choose which collection of the current owner to read. Nothing or an
    ''' empty array returns at once, and a key that matches no case does nothing. The owner comes
    ''' from OwnerEntity.CurrentOwner, not from AppUser, and is read without a Nothing check.
    ''' </summary>
    Private Sub PreLoad(ByVal args() As Object)

        If args Is Nothing OrElse args.Length <= 0 Then Exit Sub

        Dim _Type As String = Basic.AsString(args(0))
        Dim _Owner As OwnerEntity = OwnerEntity.CurrentOwner

        Select Case _Type

            ' Each case only reads an owner property and discards the
            ' value. Reading it is the whole effect.
            Case PRELOAD_Items

                Dim Items = _Owner.Items

            Case PRELOAD_Contacts

                Dim _Contacts = _Owner.Contacts

            Case PRELOAD_PostedWorkOrders

                Dim _PostedWorkOrders = _Owner.PostedWorkOrders

            Case PRELOAD_UnPostedWorkOrders

                Dim _UnPostedWorkOrders = _Owner.UnPostedWorkOrders

            Case PRELOAD_PostedTransferOrders

                Dim _PostedTransferOrders = _Owner.PostedTransferOrders

            Case PRELOAD_UnPostedTransferOrders

                Dim _UnPostedTransferOrders = _Owner.UnPostedTransferOrders

            Case PRELOAD_RepackageOrders

                ' The repackage key reads PostedRepackageOrders only; no unposted repackage
                ' collection is read here.
                Dim _RepackageOrders = _Owner.PostedRepackageOrders

            Case PRELOAD_ActiveInventory

                Dim _ActiveInventory = _Owner.ActiveInventory

        End Select

    End Sub

#End Region

#Region " Calculator "

    ''' <summary>
    ''' Starts the system calculator by the bare name "Calc", which Windows resolves through its
    ''' search path. Disposing the Process object right after Start frees only the handle; the
    ''' calculator window keeps running.
    ''' </summary>
    Public Shared Sub OpenWindowsCalculator()

        Using calcProc As New Process()

            calcProc.StartInfo.FileName = "Calc"
            calcProc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            calcProc.Start()
        End Using

    End Sub

#End Region

#Region " TreeView_EntitySelected "

    ''' <summary>
    ''' Shared by three trees. It records the sending tree in _CurrentTree. A report node opens a
    ''' modal report viewer. A module node with a start pane opens that pane through OpenPane, after
    ''' a license check for the three order panes. Other entity types do nothing.
    ''' </summary>
    Private Sub NavigationTreeView_EntitySelected(ByVal sender As Object, ByVal e As EntitySelectedEventArgs) Handles GeneralActivityTreeView.EntitySelected, OwnerActivityTreeView.EntitySelected, AdminTreeView.EntitySelected

        Dim _Tree As TreeView = Nothing

        ' If the sender is not a TreeView, _CurrentTree keeps its earlier value.
        If TypeOf sender Is TreeView Then
            _Tree = CType(sender, TreeView)
            _CurrentTree = _Tree
        End If

        Dim _CurrentEntity As GenericEntity = e.Entity

        ' trap First if this a report type node 
        If TypeOf _CurrentEntity Is ReportTypeEntity Then

            Dim _ReportViewer As New ReportViewer()
            ' The report gets the current owner's Id as its OwnerId parameter before the viewer
            ' opens, so an owner must be selected.
            CType(_CurrentEntity, ReportTypeEntity).SetParameterValue("OwnerId", AppUser.CurrentOwner.Id)
            Dim _DialogResult = _ReportViewer.OpenModal(Me, Nothing, _CurrentEntity)

        ElseIf TypeOf _CurrentEntity Is ModuleEntity Then

            Dim _ModuleEntity As ModuleEntity = CType(_CurrentEntity, ModuleEntity)

            If Not Basic.IsEmpty(_ModuleEntity.StartPane) Then

                ' _IsLegal starts as True, so start panes not listed below open without a license
                ' check.
                Dim _IsLegal As Boolean = True
                Select Case _ModuleEntity.StartPane

                    Case "Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane"

                        ' All three listed panes check the same license key "AddOrder". When it is
                        ' refused, a message is shown and the pane is not opened.
                        _IsLegal = LicenseManager.CurrentLicense.IsLegal("AddOrder")

                        If Not _IsLegal Then
                            MessageForm.ShowMessage(ParentForm, _
                                TaskBroadcaster.MessageType.Error, _
                                MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, _
                                False, _
                                0, _
                                "Adding Work Order", _
                                "You are not premitted to add another work order", _
                                "to add another work order you will have to upgrade your license.")
                        End If

                    Case "Obtavo.Windows.Forms.Panes.TransferOrderAddEditPane"

                        _IsLegal = LicenseManager.CurrentLicense.IsLegal("AddOrder")

                        If Not _IsLegal Then
                            MessageForm.ShowMessage(ParentForm, _
                                TaskBroadcaster.MessageType.Error, _
                                MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, _
                                False, _
                                0, _
                                "Adding Transfer Order", _
                                "You are not premitted to add another transfer order", _
                                "to add another transfer order you will have to upgrade your license.")
                        End If

                    Case "Obtavo.Windows.Forms.Panes.TransferOrderPane"

                        _IsLegal = LicenseManager.CurrentLicense.IsLegal("AddOrder")

                        If Not _IsLegal Then
                            MessageForm.ShowMessage(ParentForm, _
                                TaskBroadcaster.MessageType.Error, _
                                MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, _
                                False, _
                                0, _
                                "Adding Repackage Order", _
                                "You are not premitted to add another repackage order", _
                                "to add another repackage order you will have to upgrade your license.")
                        End If

                End Select

                ' OpenPane receives the module's start pane type, the selected tree node, and the
                ' module's edit mode and load arguments.
                If _IsLegal Then _
                    OpenPane(_ModuleEntity.StartPane, Nothing, e.Node, _ModuleEntity.EditMode, _ModuleEntity.LoadArgs)

            End If

        End If

    End Sub

#End Region

#Region " Content UPanel "

    ''' <summary>
    ''' Keeps the close button near the right end of the panel caption. For example, location (0,0),
    ''' width 800, button 20 by 20 and caption height 24 give x = 800 - 10 - 11 = 779 and y = 12 -
    ''' 10 + 10 = 12. The "/" operator yields Double, so CInt rounds the result.
    ''' </summary>
    Private Sub ContentUPanel_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ContentUPanel.LocationChanged

        Dim x As Integer
        Dim y As Integer
        Dim captionHeight As Integer

        Dim p As New Point

        Dim s As New Size

        captionHeight = ContentUPanel.CaptionHeight

        p = CType(sender, UIPanel).Location
        s = CType(sender, UIPanel).Size

        x = CInt(p.X + s.Width - ClosePaneButton.Width / 2 - 11)
        y = CInt(p.Y + (captionHeight / 2) - ClosePaneButton.Height / 2 + 10)

        ClosePaneButton.Location = New Point(x, y)

    End Sub

    ''' <summary>
    ''' Repeats the placement from LocationChanged so the button follows size changes too; both
    ''' handlers must change together.
    ''' </summary>
    Private Sub ContentUPanel_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles ContentUPanel.Resize

        Dim x As Integer
        Dim y As Integer
        Dim captionHeight As Integer

        Dim p As New Point

        Dim s As New Size

        captionHeight = ContentUPanel.CaptionHeight

        p = CType(sender, UIPanel).Location
        s = CType(sender, UIPanel).Size

        x = CInt(p.X + s.Width - ClosePaneButton.Width / 2 - 11)
        y = CInt(p.Y + (captionHeight / 2) - ClosePaneButton.Height / 2 + 10)

        ClosePaneButton.Location = New Point(x, y)

    End Sub

#End Region

#Region " Button ClosePane "

    ''' <summary>
    ''' Lets the current pane run its own closing through PerformClosePane instead of removing it
    ''' from here.
    ''' </summary>
    Private Sub ClosePaneButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClosePaneButton.Click
        If Not Basic.IsEmpty(_CurrentPane) Then
            _CurrentPane.PerformClosePane()
        End If
    End Sub

#End Region

#Region " Side Bar Manager "

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is attached. The item key must convert to a
    ''' number: a non-numeric string makes Convert.ToInt32 throw a FormatException, and Nothing
    ''' converts to 0.
    ''' </summary>
    Public Sub SideBarManager_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs)

        Dim _ModuleId As Integer = Convert.ToInt32(e.Item.Key)
        LoadModule(_ModuleId)

    End Sub

#End Region

#Region " CommandManager Click "

    ''' <summary>
    ''' Dispatches on the command key. Commands that add an order check the "AddOrder" license
    ''' first, and the clipboard commands act on the text box found by GetTextBoxControl.
    ''' </summary>
    Private Sub MainCommandManager_CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs) Handles MainCommandManager.CommandClick

        Dim CurrentUser = AppUser

        Select Case e.Command.Key

            Case COMMAND_ChangeOwnerAccount

                Dim _Result As DialogResult
                _Result = MessageForm.ShowMessage(ParentForm, _
                                    TaskBroadcaster.MessageType.Question, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button2, _
                                    False, _
                                    0, _
                                    "Change Owner Account", _
                                    "Are you sure you want to perform this action?")

                If _Result = System.Windows.Forms.DialogResult.Yes Then

                    Dim _LoginForm As New LoginForm()
                    Dim _LogManager As New LogManager()
                    Dim _Owner As OwnerEntity = CurrentUser.CurrentOwner

                    ' On Yes, the login form is set to its owner-selection step and the form
                    ' switches to it, so a new owner can be chosen.
                    _LoginForm.CurrentStep = LoginForm.LoginSteps.OwnerSelection
                    SwitchTo(_LoginForm)

                End If

            Case COMMAND_Logout

                Dim _Result As DialogResult
                _Result = MessageForm.ShowMessage(ParentForm, _
                                    TaskBroadcaster.MessageType.Question, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button2, _
                                    False, _
                                    0, _
                                    "Switch User", _
                                    "Are you sure you want to perform this action?")

                If _Result = System.Windows.Forms.DialogResult.Yes Then

                    If Not Basic.IsEmpty(CurrentPane) Then
                        ' IsModified is cleared before closing, so the pane closes as unmodified
                        ' before the logout runs.
                        CurrentPane.IsModified = False
                        CurrentPane.PerformClosePane()
                    End If

                    LoginManager.CurrentLogin.LogOut()

                End If

            Case COMMAND_Exit

                CurrentContext.ExitApplication(False)

            Case COMMAND_Close

                Me.Close()

            Case COMMAND_HelpContents

                ' VB strings have no escape sequences, so the literal keeps both backslashes in
                ' the path after the startup folder.
                System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath + "\\WMSmart.chm")

            Case COMMAND_About

                Const ABOUT_PANE_TYPE As String = "Obtavo.Windows.Forms.Panes.HelpAbout"

                Dim _HelpAboutPane As HelpAbout = CType(GenericPane.CreatePane(ABOUT_PANE_TYPE, Nothing), HelpAbout)
                Dim _PaneForm As New PaneForm()

                Dim _Result = _PaneForm.OpenModalPane(Me, 0, 1500, _HelpAboutPane)

            Case COMMAND_CheckUpdates

                Const UPDATE_PANE_TYPE As String = "Obtavo.Windows.Forms.Panes.UpdatePane"

                Dim _UpdatePane As UpdatePane = CType(GenericPane.CreatePane(UPDATE_PANE_TYPE, Nothing), UpdatePane)
                Dim _PaneForm As New PaneForm()

                Dim _Result = _PaneForm.OpenModalPane(Me, _UpdatePane)

            Case COMMAND_AddWoIn

                If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
                    ' The three add-order commands pass -1, the value that TaskClosing later
                    ' removes from UnPostedWorkOrders. They differ only in the pane type and the
                    ' trailing 1, 2 or 3.
                    OpenPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", Nothing, Nothing, True, -1, 1)
                Else
                    MessageForm.ShowMessage(ParentForm, _
                                TaskBroadcaster.MessageType.Error, _
                                MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, _
                                False, _
                                0, _
                                "Adding Work Order", _
                                "You are not premitted to add another work order", _
                                "to add another work order you will have to upgrade your license.")

                End If

            Case COMMAND_AddWoOut

                If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
                    OpenPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", Nothing, Nothing, True, -1, 2)
                Else
                    MessageForm.ShowMessage(ParentForm, _
                                TaskBroadcaster.MessageType.Error, _
                                MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, _
                                False, _
                                0, _
                                "Adding Work Order", _
                                "You are not premitted to add another work order", _
                                "to add another work order you will have to upgrade your license.")
                End If

            Case COMMAND_CommandAddTo

                If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
                    OpenPane("Obtavo.Windows.Forms.Panes.TransferOrderAddEditPane", Nothing, Nothing, True, -1, 3)
                Else
                    MessageForm.ShowMessage(ParentForm, _
                                TaskBroadcaster.MessageType.Error, _
                                MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, _
                                False, _
                                0, _
                                "Adding Transfer Order", _
                                "You are not premitted to add another transfer order", _
                                "to add another transfer order you will have to upgrade your license.")
                End If

            Case COMMAND_NewItem

                ' A new item needs at least one item category on the current owner. Otherwise an
                ' information message explains that one must be created first.
                If AppUser.CurrentOwner.ItemCategories.Count > 0 Then
                    OpenPane("Obtavo.Windows.Forms.Panes.InventoryManagementPane", Nothing, Nothing, True)
                Else
                    MessageForm.ShowMessage(ParentForm, _
                                TaskBroadcaster.MessageType.Information, _
                                MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, _
                                False, _
                                0, _
                                "Add Item", _
                                "A new item cannot be created", _
                                "The current account has no item categories.", _
                                "Please create a category for the items and then add the new item to that category.")
                End If

            Case COMMAND_NewContact

                OpenPane("Obtavo.Windows.Forms.Panes.CrmPane", Nothing, Nothing, True, Nothing)

            ' ByManufacturer and ByItem match the key but run no code.
            Case COMMAND_ByManufacturer

            Case COMMAND_ByItem

            Case COMMAND_Copy

                Dim _TextBox = GetTextBoxControl()

                ' Copy leaves the pane's modified flag alone because it does not change the text.
                If Not Basic.IsEmpty(_TextBox) Then _TextBox.Copy()

            Case COMMAND_Cut

                Dim _TextBox = GetTextBoxControl()

                If Not Basic.IsEmpty(_TextBox) Then
                    _TextBox.Cut()
                    ' GetTextBoxControl returns a box only while _CurrentPane is set, so the pane
                    ' can be marked modified after a cut.
                    Me._CurrentPane.IsModified = True
                End If

            Case COMMAND_Paste

                Dim dObject As IDataObject = Clipboard.GetDataObject()

                Dim _TextBox = GetTextBoxControl()

                If Not Basic.IsEmpty(_TextBox) Then
                    _TextBox.Paste()
                    Me._CurrentPane.IsModified = True
                End If

            Case COMMAND_Undo

                Dim _TextBox = GetTextBoxControl()

                If Not Basic.IsEmpty(_TextBox) Then
                    _TextBox.Undo()
                    Me._CurrentPane.IsModified = True
                End If

            Case COMMAND_CloseAllWindows

                ' Asks the broadcaster for the Unload state with no task given, from this form.
                Broadcaster.Request(Me, Nothing, Nothing, _
                                    TaskBroadcaster.TaskState.Unload)

            Case COMMAND_RunWizard

                OpenPane("Obtavo.Windows.Forms.Panes.GenericWizard", Nothing, Nothing, False, 13467)

            Case COMMAND_AdministrationCounters

                ' The three counter commands open the same pane and differ only in the scope
                ' constant passed as its argument.
                OpenPane("Obtavo.Windows.Forms.Panes.CounterManagePane", Nothing, Nothing, False, Admin_SCOPE)

            Case COMMAND_GeneralCounters

                OpenPane("Obtavo.Windows.Forms.Panes.CounterManagePane", Nothing, Nothing, False, Global_SCOPE)

            Case COMMAND_AccountCounters

                OpenPane("Obtavo.Windows.Forms.Panes.CounterManagePane", Nothing, Nothing, False, Owner_SCOPE)

            Case COMMAND_CurrencyManagement

                OpenPane("Obtavo.Windows.Forms.Panes.CurrencyViewPane", Nothing, Nothing, False)

            Case COMMAND_WindowsCalculator

                OpenWindowsCalculator()

        End Select

    End Sub

#End Region

#Region " Task Broadcaster "

    ''' <summary>
    ''' Acts only on broadcasts whose sender is a GenericPane, and tracks which pane is current.
    ''' </summary>
    Private Sub TaskBroadcaster_Broadcast(ByVal sender As Object, ByVal e As TaskBroadcastEventArgs) Handles _TaskBroadcaster.Broadcast

        If TypeOf sender Is GenericPane Then

            Select Case e.TaskState

                ' A pane has been activated, so check whether the Close Button should be visible
                Case TaskBroadcaster.TaskState.Activated

                    _CurrentPane = CType(e.Task, GenericPane)
                    ' The pane set its title while it loaded, before it was the current one.
                    UpdateTitle()

                    Dim _ButtonVisible = True

                    If TypeOf _CurrentPane Is ExplorerPane Then
                        ' Explorer panes are the only panes that hide the close button.
                        _ButtonVisible = False
                    End If

                    ClosePaneButton.Visible = _ButtonVisible

                Case TaskBroadcaster.TaskState.Closing

                    ' Until the next Activated broadcast, the clipboard commands, the close button
                    ' and the key-down handler find no pane.
                    _CurrentPane = Nothing

                Case TaskBroadcaster.TaskState.CultureChange

                    UpdateTitle()

            End Select

        End If

    End Sub

#End Region

#Region " Change Pane State to Modified "

    ''' <summary>
    ''' Any key on the form, including navigation keys, marks an editable current pane as modified.
    ''' Nothing here clears the flag.
    ''' </summary>
    Private Sub WimsMain_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If Not _CurrentPane Is Nothing AndAlso _CurrentPane.IsEditable Then
            _CurrentPane.IsModified = True
        End If
    End Sub


#End Region

#Region " Navigator UPanel "

    ''' <summary>
    ''' The body is empty, so clicks on the navigator panel have no effect here.
    ''' </summary>
    Private Sub NavigatorUPanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NavigatorUPanel.Click

    End Sub

#End Region

#Region " Timers "

    ''' <summary>
    ''' Each tick refreshes the clock panel and checks whether the progress bar can stop.
    ''' </summary>
    Private Sub TimeDisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeDisplayTimer.Tick
        StatusBarInfo()
    End Sub

    ''' <summary>
    ''' Calls Start or Stop only when the timer's state differs from the requested one. Otherwise it
    ''' leaves the timer as it is.
    ''' </summary>
    Private Sub ToggleFormsTimer(ByVal timer As System.Windows.Forms.Timer, ByVal enabled As Boolean)

        If enabled AndAlso Not timer.Enabled Then
            timer.Start()
        ElseIf Not enabled AndAlso timer.Enabled Then
            timer.Stop()
        End If

    End Sub

#Region "ProgressBarTimer"

    ''' <summary>
    ''' Moves the bar 10 per tick in the current direction, and the ValueChanged handler below
    ''' reverses it at either end.
    ''' </summary>
    Private Sub ProgressBarTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBarTimer.Tick

        If _MoveForward Then
            LoadingProgressBar.Value += 10
        Else
            LoadingProgressBar.Value -= 10
        End If

    End Sub

    ''' <summary>
    ''' The direction flips only when Value lands exactly on Maximum or Minimum, so the range must
    ''' be reachable in steps of 10. For example, with 0 to 100 the bar runs 0, 10 … 100, then back
    ''' down to 0.
    ''' </summary>
    Private Sub LoadingProgressBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadingProgressBar.ValueChanged

        If LoadingProgressBar.Value = LoadingProgressBar.Maximum Then
            _MoveForward = False
        ElseIf LoadingProgressBar.Value = LoadingProgressBar.Minimum Then
            _MoveForward = True
        End If

    End Sub

#End Region

#End Region

#Region " GetTest for localization "

    ''' <summary>
    ''' Returns the text unchanged, so GetText("Items") gives "Items".
    ''' </summary>
    Protected Function GetText(ByVal text As String) As String

        Return text

    End Function

#End Region

    ''' <summary>
    ''' Ignores the IAsyncResult and calls SetPreLoadCounter with -1 each time it runs.
    ''' </summary>
    Public Sub PreLoadCallBack(ByVal i As IAsyncResult)

        SetPreLoadCounter(-1)

    End Sub

End Class
