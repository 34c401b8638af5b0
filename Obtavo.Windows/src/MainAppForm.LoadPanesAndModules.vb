' Builds and refreshes the main window's navigation. On load it wires a task broadcaster into the
' task manager and into every pane, and decides whether the quick-start guide applies. It then
' fills three module trees from the user's data, opens the explorer pane, and applies module
' permissions to explorer-bar groups, commands and start-page panels. Panes open through OpenPane,
' which docks them, hands them the shared broadcaster and load arguments, and asks the broadcaster
' to run them. The _IsQuickGuideEnabled flag is set in Load and read later by the permission pass.
#Region " Imports "

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports System.Windows.Forms
Imports System.Xml
Imports Janus.Windows.UI.StatusBar
Imports Janus.Windows.ExplorerBar
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes

#End Region

Partial Public Class MainAppForm
    Inherits TaskForm
    Implements IProgrssBarIndicator

#Region " Properties and Constant values "

    ''' <summary>
    ''' Window title, taken from the application's product name rather than from a stored value.
    ''' </summary>
    Public ReadOnly Property Title() As String
        Get
            Return Application.ProductName
        End Get
    End Property

#Region " Private variables "


#End Region

    ''' <summary>
    ''' Plain accessor over _CurrentPane; setting it does not open, dock or activate anything.
    ''' </summary>
    Public Property CurrentPane() As Obtavo.Windows.Forms.Panes.GenericPane

        Get
            Return _CurrentPane
        End Get
        Set(ByVal Value As Obtavo.Windows.Forms.Panes.GenericPane)
            _CurrentPane = Value
        End Set
    End Property

    ''' <summary>
    ''' Shared pass-throughs to the settings managers held by Basic, so every form reads the same
    ''' configuration instances.
    ''' </summary>
    Public Shared ReadOnly Property AppConfig() As GenericSettingsManager
        Get
            Return Obtavo.Common.Basic.AppConfig
        End Get
    End Property

    Public Shared ReadOnly Property PermissionsConfig() As GenericSettingsManager
        Get
            Return Obtavo.Common.Basic.PermissionsConfig
        End Get
    End Property


#End Region

#Region " Load "
    ''' <summary>
    ''' Rebuilds the user-dependent UI, then puts focus on the owner tree and hides the progress bar
    ''' directly, since this runs on the UI thread.
    ''' </summary>
    Private Sub Reload()

        LoadUserData()
        Me.OwnerActivityTreeView.Focus()
        RealStopProgressBar()
    End Sub

    ''' <summary>
    ''' The broadcaster must be created before anything else here, because the task manager, the
    ''' explorer pane and every pane opened later receive this same instance through Me.Broadcaster.
    ''' </summary>
    Private Sub MainAppForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Creates the broadcaster and register it to the interpreter
        Me.SetBroadcaster(New TaskBroadcaster(MessageInterpreter.Interperter))

        ' Creates the task Manager

        TaskManagerControl.SetBroadcaster(Me.Broadcaster)
        ' Starts the task manager in Run state with no node and no load arguments.
        Me.Broadcaster.Request(Me.TaskManagerControl, Nothing, Nothing, TaskBroadcaster.TaskState.Run, New Object() {})

        'To enable the Help control on the mainAppform the following two statments must be added.
        _HelpProviderForm = New HelpProvider
        ' The help file is looked up next to the executable, so it must ship in the startup folder
        ' for F1 help to open.
        _HelpProviderForm.HelpNamespace = Application.StartupPath & "\\WMSmart.chm"

        'Enable help by Table Of Contents
        _HelpProviderForm.SetHelpNavigator(Me, HelpNavigator.TableOfContents)

        ' These flags decide whether the quick-start guide is offered; only the first manager's
        ' facilities are checked.
        Dim IsSystemUser As Boolean
        Dim IsOwnerExist As Boolean
        Dim IsWarehouseExist As Boolean = True
        Dim FirstManager As ManagerEntity

        IsSystemUser = AppUser.IsSystemUser

        ' Starts as False so that, with no manager at all, no storage counts as existing and the
        ' guide stays enabled.
        IsWarehouseExist = False

        If ManagerEntity.Managers.Count > 0 Then
            FirstManager = ManagerEntity.Managers.Item(0)
            ' A store counts as much as a warehouse. For example, a manager with 0 warehouses and
            ' 1 store gives True.
            IsWarehouseExist = If(FirstManager.Warehouses.Count > 0 OrElse FirstManager.Stores.Count > 0, True, False)
        End If

        IsOwnerExist = AppUser.Owners.Count > 0

        ' The guide is enabled when any setup step is missing. For example, with a warehouse but 0
        ' owners it is enabled; with both present it is off.
        _IsQuickGuideEnabled = Not IsWarehouseExist OrElse Not IsOwnerExist

        ' Load ends by building all user-dependent UI through Reload, after the flag above is set,
        ' because RefreshUserPermisionsToModules reads it.
        Me.Reload()

    End Sub

    ''' <summary>
    ''' Order matters: the trees are rebuilt first, which may hide the financial group when
    ''' unlicensed. Then the explorer pane gets the broadcaster before it is opened in Run state.
    ''' The account name and permissions come last, because the permission pass shows and hides
    ''' groups on that opened pane.
    ''' </summary>
    Public Sub LoadUserData()

        RefreshModulesOnTree()
        Me.MainExplorerPane.SetBroadcaster(Me.Broadcaster)
        Me.OpenPane(Me.MainExplorerPane, Nothing, False, TaskBroadcaster.TaskState.Run)

        RefreshAccountName()
        RefreshUserPermisionsToModules()

        ' The navigator panel collapses when not in use once the data is loaded.
        Me.NavigatorUPanel.AutoHide = True

    End Sub

#End Region

#Region " Pane Opening "

    ''' <summary>
    ''' Docks a pane into the content area and starts it through the broadcaster. It returns the
    ''' broadcaster's result, or False when there is no pane to open.
    ''' </summary>
    Public Function OpenPane(ByVal pane As Obtavo.Windows.Forms.Panes.GenericPane, ByVal node As System.Windows.Forms.TreeNode, _
                             ByVal forEdit As Boolean, ByVal ParamArray loadArgs() As Object) As Boolean

        ' success keeps its default False on the warning path below.
        Dim success As Boolean
        Dim status As TaskBroadcaster.TaskState



        ' An empty pane means the requested module could not be created, so the user gets a
        ' warning instead of an exception.
        If Basic.IsEmpty(pane) Then

            ' This indicates an error
            MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                            MessageBoxDefaultButton.Button1, False, 0, "Open Module", "Unable to open the requested module", _
                            New String() {"This feature has not yet been implemented."})

        Else

            ' Adds the pane to the tab pane
            Me.ContentUPanelContainer.Controls.Add(pane)
            ' Fill docking makes the pane take the whole content container.
            pane.Dock = DockStyle.Fill

            ' Sets the appropriate settings for the pane.
            pane.ActiveNode = node
            ' The pane receives the broadcaster and load arguments before the Request below, so it
            ' can use them when the broadcaster starts it.
            pane.SetBroadcaster(Me.Broadcaster, loadArgs)

            ' Run is the default state; forEdit switches the pane to Edit state instead.
            status = TaskBroadcaster.TaskState.Run
            If forEdit Then
                status = TaskBroadcaster.TaskState.Edit
            End If

            ' Sets the coomon data for the pane.
            success = Me.Broadcaster.Request(pane, node, Nothing, status, loadArgs)

        End If

        ' A pane whose Request fails stays added to the container; only the result reports the
        ' failure.
        Return success

    End Function

    ''' <summary>
    ''' Creates a pane by name under an optional parent, then defers to the overload above. A name
    ''' that yields no pane ends in that overload's warning message.
    ''' </summary>
    Public Function OpenPane(ByVal paneName As String, ByVal parentPane As Obtavo.Windows.Forms.Panes.GenericPane, ByVal node As System.Windows.Forms.TreeNode, _
            ByVal forEdit As Boolean, ByVal ParamArray loadArgs() As Object) As Boolean

        ' Creates the target pane
        Dim pane As Obtavo.Windows.Forms.Panes.GenericPane = GenericPane.CreatePane(paneName, parentPane)

        ' The ParamArray is forwarded as the same array, so the load arguments reach the other
        ' overload unchanged.
        Return Me.OpenPane(pane, node, forEdit, loadArgs)

    End Function

#End Region

#Region " Modules Handling "

    ''' <summary>
    ''' Opens a module's start pane. Some modules, chosen by exact name, get a context object as
    ''' their single load argument.
    ''' </summary>
    Public Sub LoadModule(ByVal moduleId As Integer)

        Dim UserData As UserEntity = Me.AppUser
        Dim [Module] As New ModuleEntity
        Dim objOwner As OwnerEntity

        ' The module is loaded outside the Try, so a load failure propagates unwrapped rather than
        ' as the message below.
        [Module].Load(moduleId)

        Try
            ' Gets the current application owner
            objOwner = OwnerEntity.CurrentOwner()
            ' The names are compared exactly and case-sensitively, so a module whose stored name
            ' differs even in spelling falls through to the generic branch.
            If ([Module].Name = "Manager Maintenance") Then
                ' Passes the current manager to the pane
                OpenPane([Module].StartPane, Nothing, Nothing, False, ManagerEntity.CurrentManager())
            ElseIf ([Module].Name = "Inventory Owner Mangment") Then
                ' Passes the current owner to the pane
                OpenPane([Module].StartPane, Nothing, Nothing, False, objOwner)
            ElseIf ([Module].Name = "Work Order") Then
                ' Passes the current owner to the pane
                OpenPane([Module].StartPane, Nothing, Nothing, False, objOwner)
            ElseIf ([Module].Name = "User Management") Then
                ' User management receives the current owner, like the owner and work-order
                ' modules.
                OpenPane([Module].StartPane, Nothing, Nothing, False, objOwner)
            Else
                ' All other modules open with no load arguments.
                OpenPane([Module].StartPane, Nothing, Nothing, False)
            End If
        Catch ex As Exception
            ' Any failure while picking the context or opening the pane is rethrown with this
            ' message, with the cause kept as InnerException.
            Throw New Exception("Cannot create the pane for this module!", ex)
        End Try

    End Sub

#End Region

#Region " Objects Refresh "

    ''' <summary>
    ''' Rebuilds the general, owner and admin trees from the user's module lists. Every node shares
    ''' one layout document loaded from the user's stored control layout.
    ''' </summary>
    Public Sub RefreshModulesOnTree()
        Dim xmlDoc As New Xml.XmlDocument
        Dim UserData As UserEntity = Me.AppUser
        Dim layout As String = UserData.GetControlLayout("GeneralModulesTree")
        ' LoadXml throws if the stored layout is not well-formed XML, and the trees are then left
        ' unchanged.
        xmlDoc.LoadXml(layout)

        StatusBarInfo()

        ' Each tree is cleared before filling, so repeated refreshes do not duplicate nodes.
        Me.GeneralActivityTreeView.Nodes.Clear()
        Me.GeneralActivityTreeView.ImageList = Me.GeneralActivityImageList
        Dim generalModules As ModuleEntityCollection = UserData.GlobalModules
        ' General modules are sorted in place before nodes are made, so the tree follows the
        ' collection's sort order.
        generalModules.Sort()
        For Each objModule As ModuleEntity In generalModules
            Dim genModule As New DataBoundNode(objModule, xmlDoc, objModule.IconIndex, objModule.IconIndex, objModule.LoadArgs)
            Me.GeneralActivityTreeView.Nodes.Add(genModule)
            ' The visible text is set to the module name after the node is added to the tree.
            genModule.Text = objModule.Name
        Next

        Me.OwnerActivityTreeView.Nodes.Clear()
        Me.OwnerActivityTreeView.ImageList = Me.GeneralActivityImageList
        Dim OwnerModules As ModuleEntityCollection = UserData.OwnerModules


        Dim adminModules As New ModuleEntityCollection
        Dim notLegalFinancialPanes As Boolean
        If UserData.AdminModules.Count > 0 Then
            adminModules = UserData.AdminModules(0).Modules
        End If

        notLegalFinancialPanes = Not Owner Is Nothing

        ' Without a Financial license, the financial and POS modules are removed from the owner
        ' list before its tree is built. The financial explorer group and the currency command are
        ' also hidden.
        If Not (LicenseManager.CurrentLicense.IsLegal("Financial")) Then
            If OwnerModules.Contains("Financial Management") Then
                OwnerModules.Remove("Financial Management")
                MainExplorerPane.OwnerModulesExplorerBar.Groups("GroupFinancial").Visible = False

            End If

            If OwnerModules.Contains("Point of Sale (POS)") Then
                OwnerModules.Remove("Point of Sale (POS)")

            End If

            If adminModules.Contains("Currency Management") Then
                adminModules.Remove("Currency Management")
            End If
            ' The currency command is hidden whenever the license is missing, whether or not the
            ' admin list held that module.
            CommandCurrencyManagement.Visible = Janus.Windows.UI.InheritableBoolean.False
        End If

        ' Owner modules left after any license removals become nodes in the owner tree.
        For Each objModule As ModuleEntity In OwnerModules
            Dim genModule As New DataBoundNode(objModule, xmlDoc, objModule.IconIndex, objModule.IconIndex, objModule.LoadArgs)
            Me.OwnerActivityTreeView.Nodes.Add(genModule)
            genModule.Text = objModule.Name
        Next

        Me.AdminTreeView.Nodes.Clear()
        Me.AdminTreeView.ImageList = Me.GeneralActivityImageList

        ' The admin tree takes its entries straight from the user's admin modules.
        For Each objModule As ModuleEntity In UserData.AdminModules
            Dim genModule As New DataBoundNode(objModule, xmlDoc, objModule.IconIndex, objModule.IconIndex, objModule.LoadArgs)
            Me.AdminTreeView.Nodes.Add(genModule)
            genModule.Text = objModule.Name
        Next
        StatusBarInfo()
    End Sub

    ''' <summary>
    ''' Shows the user and current account in the status bar, and titles the owner panel with the
    ''' account name. With no current owner it shows only the user, and the panel reads Account.
    ''' </summary>
    Public Sub RefreshAccountName()

        Dim UserData As UserEntity = Me.AppUser
        Dim accountOwner As OwnerEntity = UserData.CurrentOwner

        If (Not accountOwner Is Nothing) Then
            ' The status-bar panel is found by its STATUS_UserData key.
            Me.MainStatusBar.Panels.Item(Me.STATUS_UserData).Text = New StringManager(" Current User: ").Append(UserData.Name).Append("   Current Account: ").Append(accountOwner.Name).ToString
            Me.OwnerActivityUPanel.Text = accountOwner.Name & LOGIN_ITEM_SECONDPART_Text
        ElseIf (accountOwner Is Nothing) Then
            Me.OwnerActivityUPanel.Text = "Account"
            Me.MainStatusBar.Panels.Item(Me.STATUS_UserData).Text = New StringManager(" Current User: ").Append(UserData.Name).ToString

        End If

    End Sub

    ''' <summary>
    ''' Each case only closes, hides or disables its own parts and never restores others, except
    ''' OnlyRepots, which reopens the right panel. Calls therefore add up, and the last call
    ''' touching a part wins.
    ''' </summary>
    Public Sub InitStartPage(ByVal status As StartPageViewStatus)

        Select Case status

            Case StartPageViewStatus.NoAdministration

                Me.AdministrativeUtilUPanel.Enabled = False
                Me.AdministrativeUtilUPanel.Visible = False
                Me.AdministrativeUtilUPanel.Closed = True
                ' This resets the tools command to its inherited visibility;
                ' RefreshUserPermisionsToModules hides it again right after calling this case.
                Me.CommandTools.Visible = Janus.Windows.UI.InheritableBoolean.Default
                Me.NavigatorUPanel.Refresh()

            Case StartPageViewStatus.NoGeneralActivity

                Me.GeneralActivityUIPanel.Enabled = False
                Me.GeneralActivityUIPanel.Visible = False
                Me.GeneralActivityUIPanel.Closed = True
                Me.NavigatorUPanel.Refresh()

            Case StartPageViewStatus.NoAccountActivity

                Me.OwnerActivityUPanel.Enabled = False
                Me.OwnerActivityUPanel.Visible = False
                Me.OwnerActivityUPanel.Closed = True
                Me.NavigatorUPanel.Refresh()

            Case StartPageViewStatus.NoReports

                ' With the reports panel closed, the middle panel is docked to fill the space it
                ' leaves.
                Me.MainExplorerPane.RightPanel.Closed = True
                Me.MainExplorerPane.MiddlePanel.DockStyle = Janus.Windows.UI.Dock.PanelDockStyle.Fill
                ' The inventory reports command is disabled, not hidden.
                CommandInventoryReports.Enabled = Janus.Windows.UI.InheritableBoolean.False

            Case StartPageViewStatus.NoCommonTasks

                Me.MainExplorerPane.MiddlePanel.Visible = False
                Me.MainExplorerPane.MiddlePanel.Closed = True

            Case StartPageViewStatus.OnlyAdministration

                Me.GeneralActivityUIPanel.Enabled = False
                Me.GeneralActivityUIPanel.Visible = False
                Me.GeneralActivityUIPanel.Closed = True

                Me.OwnerActivityUPanel.Enabled = False
                Me.OwnerActivityUPanel.Visible = False
                Me.OwnerActivityUPanel.Closed = True

            Case StartPageViewStatus.OnlyGeneralActivity

                Me.OwnerActivityUPanel.Enabled = False
                Me.OwnerActivityUPanel.Visible = False
                Me.OwnerActivityUPanel.Closed = True

                Me.AdministrativeUtilUPanel.Enabled = False
                Me.AdministrativeUtilUPanel.Visible = False
                Me.AdministrativeUtilUPanel.Closed = True

            Case StartPageViewStatus.OnlyAccountActivity

                Me.AdministrativeUtilUPanel.Enabled = False
                Me.AdministrativeUtilUPanel.Visible = False
                Me.AdministrativeUtilUPanel.Closed = True

                Me.GeneralActivityUIPanel.Enabled = False
                Me.GeneralActivityUIPanel.Visible = False
                Me.GeneralActivityUIPanel.Closed = True

            Case StartPageViewStatus.OnlyRepots

                ' Reopens the reports panel, undoing a NoReports call or a close made elsewhere.
                Me.MainExplorerPane.RightPanel.Visible = True
                Me.MainExplorerPane.RightPanel.Closed = False

            Case StartPageViewStatus.NoPermissions

                ' The navigator, common-tasks and reports areas all close for a user with no
                ' permissions.
                Me.NavigatorUPanel.Closed = True

                Me.MainExplorerPane.MiddlePanel.Visible = False
                Me.MainExplorerPane.MiddlePanel.Closed = True

                Me.MainExplorerPane.RightPanel.Closed = True

        End Select

    End Sub

    '--------------------------------------------------------------------------------------------------
    ' Enables or disables the modules the user can see.

    Public Sub RefreshUserPermisionsToModules()

        ' Applies the user's module permissions to explorer groups, commands and start-page
        ' panels, then sets up the quick-guide items from what setup exists.
        Dim UserData As UserEntity = Me.AppUser
        Dim CurrentOwner As OwnerEntity = UserData.CurrentOwner
        Dim PrimaryManager As ManagerEntityCollection = ManagerEntity.Managers
        Dim Owners As OwnerEntityCollection = UserData.Owners
        Dim MainPane As ExplorerPane = Me.MainExplorerPane

        Dim IsSystemUser As Boolean = UserData.IsSystemUser
        Dim IsAdminExist As Boolean = UserData.AdminModules.Count > 0
        Dim IsOwnerExist As Boolean = Owners.Count > 0
        Dim IsManagerExist As Boolean = PrimaryManager.Count > 0
        Dim IsWarehouseExist As Boolean = False
        ' True only when more than two users are available for editing.
        Dim IsThereMorThanOneUserBesidsAdministrator As Boolean = AppUser.GetUsersForEdit.Count > 2
        Dim ShowMyProfilGroup As Boolean = False

        If IsManagerExist Then
            ' Only the first manager is checked; a warehouse or a store makes storage count as
            ' existing.
            IsWarehouseExist = If(PrimaryManager(0).Warehouses.Count > 0 OrElse PrimaryManager(0).Stores.Count > 0, True, False)
        End If

        ' Switching accounts is offered only when the user has at least two owners.
        If Owners.Count < 2 Then
            Me.CommandChangeOwnerAccount.Visible = Janus.Windows.UI.InheritableBoolean.False
        Else
            Me.CommandChangeOwnerAccount.Visible = Janus.Windows.UI.InheritableBoolean.True
        End If

        ' MODULE AND PANEL NAMES

        Dim ownerModulesExplorerBar As Janus.Windows.ExplorerBar.ExplorerBar = MainPane.OwnerModulesExplorerBar, _
            GroupWarehouseManagement As ExplorerBarGroup = ownerModulesExplorerBar.Groups("GroupWarehouseManagement"), _
            LogInGroup As ExplorerBarGroup = ownerModulesExplorerBar.Groups("LogInGroup"), _
            GroupCrm As ExplorerBarGroup = ownerModulesExplorerBar.Groups("GroupCrm"), _
            GroupInventory As ExplorerBarGroup = ownerModulesExplorerBar.Groups("GroupInventory"), _
            GroupFinancial As ExplorerBarGroup = ownerModulesExplorerBar.Groups("GroupFinancial"), _
            AdministrativeGroup As ExplorerBarGroup = ownerModulesExplorerBar.Groups("AdministrativeGroup"), _
            GeneralActivityGroup As ExplorerBarGroup = ownerModulesExplorerBar.Groups("GeneralActivityGroup"), _
            POSGroup As ExplorerBarGroup = ownerModulesExplorerBar.Groups("POSGroup")

        Dim IsCurrentOwnerExist As Boolean = Not CurrentOwner Is Nothing

        ' Owner-module views need a current owner as well as the module, while the admin,
        ' business-management and POS views depend only on the module.
        Dim OrderManagementViewBool As Boolean = IsCurrentOwnerExist AndAlso ModuleEntity.IsInModules("Order Management", "OwnerModules")
        Dim CustomerManagementViewBool As Boolean = IsCurrentOwnerExist AndAlso ModuleEntity.IsInModules("CRM", "OwnerModules")
        Dim InventoryManagementViewBool As Boolean = IsCurrentOwnerExist AndAlso ModuleEntity.IsInModules("Inventory Management", "OwnerModules")
        Dim FinancialManagementViewBool As Boolean = IsCurrentOwnerExist AndAlso ModuleEntity.IsInModules("Financial Management", "OwnerModules")
        Dim ReportsManagementViewBool As Boolean = IsCurrentOwnerExist AndAlso ModuleEntity.IsInModules("Reports", "OwnerModules")
        Dim AdminViewBool As Boolean = ModuleEntity.IsInModules("Administration", "AdminModules")
        Dim BusMgtViewBool As Boolean = ModuleEntity.IsInModules("Business Management", "GlobalModules")
        Dim PosManagementViewBool As Boolean = ModuleEntity.IsInModules("Point of Sale (POS)", "OwnerModules")

        ' VIEWS

        Dim ManagerViewBool As Boolean = (AdminViewBool OrElse _
                BusMgtViewBool OrElse CustomerManagementViewBool OrElse _
                FinancialManagementViewBool OrElse InventoryManagementViewBool OrElse OrderManagementViewBool)

        Dim OwnerAccountActivityBool As Boolean = (OrderManagementViewBool OrElse _
             CustomerManagementViewBool OrElse _
             InventoryManagementViewBool OrElse FinancialManagementViewBool OrElse ReportsManagementViewBool)

        Dim GeneralActivityBool As Boolean = (AdminViewBool OrElse BusMgtViewBool)

        ' Without order management, the warehouse group is hidden, new work orders are disabled
        ' and the related add commands are hidden.
        If (Not OrderManagementViewBool) Then

            GroupWarehouseManagement.Visible = False

            Me.CommandNewWorkOrder.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandAddWoOut.Visible = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandAddWoIn.Visible = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandAddTo.Visible = Janus.Windows.UI.InheritableBoolean.False

        End If

        If (Not CustomerManagementViewBool) Then

            GroupCrm.Visible = False
            Me.CommandNewContact.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandNewContact.Visible = Janus.Windows.UI.InheritableBoolean.False

        End If

        If (Not InventoryManagementViewBool) Then

            GroupInventory.Visible = False
            Me.CommandNewItem.Visible = Janus.Windows.UI.InheritableBoolean.False

        End If

        If (Not FinancialManagementViewBool) Then

            GroupFinancial.Visible = False

        End If

        ' The reports panel is closed or reopened on every pass, so a later refresh can bring it
        ' back.
        If (Not ReportsManagementViewBool) Then

            Me.InitStartPage(StartPageViewStatus.NoReports)

        Else

            Me.InitStartPage(StartPageViewStatus.OnlyRepots)

        End If

        If (Not AdminViewBool) Then

            AdministrativeGroup.Visible = False

            Me.InitStartPage(StartPageViewStatus.NoAdministration)
            ' Set after InitStartPage, because that case resets this command to Default.
            Me.CommandTools.Visible = Janus.Windows.UI.InheritableBoolean.False

        End If

        If (Not BusMgtViewBool) Then

            GeneralActivityGroup.Visible = False

            Me.InitStartPage(StartPageViewStatus.NoGeneralActivity)
            Me.CommandNew.Visible = Janus.Windows.UI.InheritableBoolean.False

        Else

            GeneralActivityGroup.Visible = True

            ' Business-management items need an existing manager, except AddWarehouseManager,
            ' which is only enabled before one exists.
            GeneralActivityGroup.Items.Item("AddAccount").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("AddWarehouse").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("AddStore").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("AddBusinessAsset").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("AddCycleCounting").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("Accounts").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("Stores").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("Warehouses").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("BusinessAssets").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("CycleCountingHistory").Enabled = IsManagerExist

            GeneralActivityGroup.Items.Item("AddWarehouseManager").Enabled = Not IsManagerExist


            ' The New command is shown only when the group is visible and a manager exists.
            If IsManagerExist Then
                Me.CommandNew.Visible = Janus.Windows.UI.InheritableBoolean.True
            Else
                Me.CommandNew.Visible = Janus.Windows.UI.InheritableBoolean.False
            End If


        End If

        ' The common-tasks panel closes only when neither the manager view nor POS applies.
        If (Not ManagerViewBool AndAlso Not PosManagementViewBool) Then

            Me.InitStartPage(StartPageViewStatus.NoCommonTasks)

        End If

        If Not OwnerAccountActivityBool Then

            Me.InitStartPage(StartPageViewStatus.NoAccountActivity)

        End If

        If (GeneralActivityBool) Then

            Dim financialLegal As Boolean = LicenseManager.CurrentLicense.IsLegal("Financial")

            ' The general group starts expanded only for a user with no account activity and a
            ' Financial license.
            GeneralActivityGroup.Expanded = If(Not OwnerAccountActivityBool AndAlso financialLegal, True, False)

            MainPane.OwnerModulesExplorerBar.Refresh()
        End If

        ' A POS-only user is sent straight to the POS pane, with False and Nothing passed as its
        ' load arguments.
        If PosManagementViewBool AndAlso Not ManagerViewBool AndAlso Not OwnerAccountActivityBool AndAlso Not GeneralActivityBool Then
            Dim posPane As GenericPane = New PosTransactionPane
            Me.OpenPane(posPane, Nothing, False, False, Nothing)
            POSGroup.Visible = True

        End If

        ' ITEMS
        LogInGroup.Items.Item("AddManagerItem").Enabled = Not IsManagerExist
        ' The quick-guide items form a chain: add a manager, then storage, then an account, then
        ' log in and manage users and mail. For example, a manager with one warehouse and no
        ' owners enables only AddAccountItem.
        LogInGroup.Items.Item("AddStorageItem").Enabled = IsManagerExist And Not IsWarehouseExist
        LogInGroup.Items.Item("AddAccountItem").Enabled = IsManagerExist And IsWarehouseExist And Owners.Count <= 0
        LogInGroup.Items.Item("LoginItem").Enabled = IsManagerExist And IsWarehouseExist And Owners.Count > 0
        LogInGroup.Items.Item("UserItem").Enabled = IsManagerExist And IsWarehouseExist And Owners.Count > 0
        LogInGroup.Items.Item("MailManagerItem").Enabled = IsManagerExist And IsWarehouseExist And Owners.Count > 0

        If LogInGroup.Items.Item("LoginItem").Enabled Then
            LogInGroup.Items.Item("LoginItem").ImageIndex = 1
            ' Only reached when Owners.Count > 0, so item 0 exists; the text names the first
            ' owner.
            LogInGroup.Items.Item("LoginItem").Text = LOGIN_ITEM_FIRSTPART_Text & Owners.Item(0).Name & LOGIN_ITEM_SECONDPART_Text
        End If

        ' Each guide item gets image 1 and disabled image 2 when it is enabled or its step is
        ' done, and 0 for both otherwise. This pattern repeats for the items below.
        If LogInGroup.Items.Item("AddManagerItem").Enabled Then
            LogInGroup.Items.Item("AddManagerItem").ImageIndex = 1
            LogInGroup.Items.Item("AddManagerItem").ImageDisabledIndex = 2
        ElseIf IsManagerExist Then
            LogInGroup.Items.Item("AddManagerItem").ImageIndex = 1
            LogInGroup.Items.Item("AddManagerItem").ImageDisabledIndex = 2
        Else
            LogInGroup.Items.Item("AddManagerItem").ImageIndex = 0
            LogInGroup.Items.Item("AddManagerItem").ImageDisabledIndex = 0
        End If

        If LogInGroup.Items.Item("AddStorageItem").Enabled Then
            LogInGroup.Items.Item("AddStorageItem").ImageIndex = 1
            LogInGroup.Items.Item("AddStorageItem").ImageDisabledIndex = 2
        ElseIf IsWarehouseExist Then
            LogInGroup.Items.Item("AddStorageItem").ImageIndex = 1
            LogInGroup.Items.Item("AddStorageItem").ImageDisabledIndex = 2
        Else
            LogInGroup.Items.Item("AddStorageItem").ImageIndex = 0
            LogInGroup.Items.Item("AddStorageItem").ImageDisabledIndex = 0
        End If

        If LogInGroup.Items.Item("AddAccountItem").Enabled Then
            LogInGroup.Items.Item("AddAccountItem").ImageIndex = 1
            LogInGroup.Items.Item("AddAccountItem").ImageDisabledIndex = 2
        ElseIf IsOwnerExist Then
            LogInGroup.Items.Item("AddAccountItem").ImageIndex = 1
            LogInGroup.Items.Item("AddAccountItem").ImageDisabledIndex = 2
        Else
            LogInGroup.Items.Item("AddAccountItem").ImageIndex = 0
            LogInGroup.Items.Item("AddAccountItem").ImageDisabledIndex = 0
        End If

        ' User and mail items count as done when more than two users exist.
        If LogInGroup.Items.Item("UserItem").Enabled Then
            LogInGroup.Items.Item("UserItem").ImageIndex = 1
            LogInGroup.Items.Item("UserItem").ImageDisabledIndex = 2
        ElseIf IsThereMorThanOneUserBesidsAdministrator Then
            LogInGroup.Items.Item("UserItem").ImageIndex = 1
            LogInGroup.Items.Item("UserItem").ImageDisabledIndex = 2
        Else
            LogInGroup.Items.Item("UserItem").ImageIndex = 0
            LogInGroup.Items.Item("UserItem").ImageDisabledIndex = 0

        End If


        If LogInGroup.Items.Item("MailManagerItem").Enabled Then
            LogInGroup.Items.Item("MailManagerItem").ImageIndex = 1
            LogInGroup.Items.Item("MailManagerItem").ImageDisabledIndex = 2
        ElseIf IsThereMorThanOneUserBesidsAdministrator Then
            LogInGroup.Items.Item("MailManagerItem").ImageIndex = 1
            LogInGroup.Items.Item("MailManagerItem").ImageDisabledIndex = 2
        Else
            LogInGroup.Items.Item("MailManagerItem").ImageIndex = 0
            LogInGroup.Items.Item("MailManagerItem").ImageDisabledIndex = 0

        End If

        ' The guide group shows only for a system user who has admin modules, and only while Load
        ' found setup incomplete.
        LogInGroup.Visible = If(IsSystemUser AndAlso IsAdminExist AndAlso _IsQuickGuideEnabled, True, False)

        MainPane.Refresh()

    End Sub

#End Region

#Region " Progress Bar Indicating "

    ''' <summary>
    ''' Swaps the ready panel for the progress panel and starts the timer; RealStopProgressBar
    ''' reverses exactly these four steps.
    ''' </summary>
    Public Sub StartProgressBar() Implements IProgrssBarIndicator.StartProgressBar

        Me.MainStatusBar.Panels.Item(STATUS_Ready).Visible = False
        Me.MainStatusBar.Panels.Item(STATUS_ProgressBar).Visible = True
        Me.LoadingProgressBar.Visible = True
        ToggleFormsTimer(Me.ProgressBarTimer, True)


    End Sub

    ''' <summary>
    ''' Stops the bar at once, without the worker-count check that StopProgressBarCallBack makes.
    ''' </summary>
    Public Sub SuspendProgressBar()

        Me.RealStopProgressBar()
    End Sub

    Public Sub StopProgressBarCallBack() Implements IProgrssBarIndicator.StopProgressBarCallBack

        ' While any background worker is still counted, the bar stays up; only the call made when
        ' none remain hides it.
        If Obtavo.Common.ThreadManager.WorkerCount > 0 Then
            Return
        End If

        Dim stopHandler As New Invokehandler(AddressOf Me.RealStopProgressBar)
        ' Invoke runs the stop on the UI thread and blocks the calling worker until it finishes,
        ' since status-bar controls must only be touched from that thread.
        Me.Invoke(stopHandler)
    End Sub

    ''' <summary>
    ''' Must run on the UI thread; workers reach it through StopProgressBarCallBack.
    ''' </summary>
    Public Sub RealStopProgressBar()

        Me.MainStatusBar.Panels.Item(STATUS_Ready).Visible = True
        Me.MainStatusBar.Panels.Item(STATUS_ProgressBar).Visible = False
        Me.LoadingProgressBar.Visible = False
        ToggleFormsTimer(Me.ProgressBarTimer, False)

    End Sub

#End Region

End Class
