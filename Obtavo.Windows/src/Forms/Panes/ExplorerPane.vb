' Turns clicks in two explorer bars into opening other panes, each named by its full type name.
' Most items go through ExecuteExplorerItem, which hands the name, an edit flag and any load
' arguments to OpenPane under this pane's parent. Several "add" items first ask
' LicenseManager.CurrentLicense.IsLegal and show a message instead when the license refuses. The
' login items can open setup panes or call LogIn, which picks the current owner and switches the
' user. BuildExplorerBar fills a bar with module Ids as item keys, and the click handlers compare
' keys to the constants below, so only modules whose Id equals one of those strings open anything.
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.GridEX.EditControls
Imports Obtavo.Common
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Public Class ExplorerPane
  Inherits GenericPane

  ''' <summary>
  ''' Item keys compared in OwnerModulesExplorerBar_ItemClick. The string value is what matters, not
  ''' the constant name: ITEM_POS matches "CashRegister", and ITEM_ViewWarehousManager matches
  ''' "ViewBusinessWarehouseManager".
  ''' </summary>
  Public Const ITEM_AddItem As String = "AddItem"
  Public Const ITEM_AddWorkOrderIn As String = "AddWorkOrderIn"
  Public Const ITEM_AddWorkOrderOut As String = "AddWorkOrderOut"
  Public Const ITEM_AddTransferOrder As String = "AddTransferOrder"
  Public Const ITEM_AddRepackageOrder As String = "AddRepackageOrder"
  Public Const ITEM_AddContact As String = "AddContact"
  Public Const ITEM_AddWarehouseManager As String = "AddWarehouseManager"
  Public Const ITEM_AddAccount As String = "AddAccount"
  Public Const ITEM_AddUser As String = "AddUser"
  Public Const ITEM_AddRole As String = "AddRole"
  Public Const ITEM_AddWarehouse As String = "AddWarehouse"
  Public Const ITEM_AddStore As String = "AddStore"
  Public Const ITEM_UserManagement As String = "UserManagement"
  Public Const ITEM_AddBusinessAsset As String = "AddBusinessAsset"
  Public Const ITEM_AddService As String = "AddService"
  Public Const ITEM_AddCycleCounting As String = "AddCycleCounting"
  Public Const ITEM_Warehouses As String = "Warehouses"
  Public Const ITEM_Stores As String = "Stores"
  Public Const ITEM_Accounts As String = "Accounts"
  Public Const ITEM_BusinessAssets As String = "BusinessAssets"
  Public Const ITEM_ServicePriceList As String = "ServicePriceList"
  Public Const ITEM_CycleCountingHistory As String = "CycleCountingHistory"
  Public Const ITEM_InventoryView As String = "InventoryView"
  Public Const ITEM_ItemList As String = "ItemList"
  Public Const ITEM_PendingWorkOrders As String = "PendingWorkOrders"
  Public Const ITEM_PostedWorkOrders As String = "PostedWorkOrders"
  Public Const ITEM_PendingTransferOrders As String = "PendingTransferOrders"
  Public Const ITEM_PostedTransferOrders As String = "PostedTransferOrders"
  Public Const ITEM_ViewRepackageOrder As String = "ViewRepackageOrder"
  Public Const ITEM_Contacts As String = "Contacts"
  Public Const ITEM_ViewPriceList As String = "ViewPriceList"
  Public Const ITEM_AddPriceList As String = "AddPriceList"
  Public Const ITEM_ViewPurchaseOrder As String = "ViewPurchaseOrder"
  Public Const ITEM_AddPurchaseOrder As String = "AddPurchaseOrder"
  Public Const ITEM_Invoice As String = "Invoice"
  Public Const ITEM_POS As String = "CashRegister"
  Public Const ITEM_ViewWarehousManager As String = "ViewBusinessWarehouseManager"

  ''' <summary>
  ''' Keys for the items shown at the login stage; they are handled by the same click handler as the
  ''' owner items.
  ''' </summary>
  Public Const ITEM_LOGIN_AddManager As String = "AddManagerItem"
  Public Const ITEM_LOGIN_AddStorage As String = "AddStorageItem"
  Public Const ITEM_LOGIN_AddAccount As String = "AddAccountItem"
  Public Const ITEM_LOGIN_LogIn As String = "LoginItem"
  Public Const ITEM_LOGIN_AddUser As String = "UserItem"
  Public Const ITEM_LOGIN_MailManagerItem As String = "MailManagerItem"

  Private _GlobalModules As ModuleEntityCollection
  Private _OwnerModules As ModuleEntityCollection
  Private _Owner As OwnerEntity
  Private _Item As ItemEntity
  Private _Contact As ContactEntity
  ''' <summary>
  ''' Receives report parameters in SetFilterValue, so it must be set before that method is called
  ''' with a non-empty filter, or the call fails with a NullReferenceException.
  ''' </summary>
  Private _ReportTypeEntity As ReportTypeEntity

#Region " Constructor "

  ''' <summary>
  ''' InitializeComponent runs first so that the designer-created controls exist before BeginEdit
  ''' prepares them for editing.
  ''' </summary>
  Public Sub New()

    'This call is required by the Windows Form Designer.
    Me.InitializeComponent()

    'Initializes the components for editing.
    Me.BeginEdit()
  End Sub

#End Region

  ''' <summary>
  ''' Returns False in every case, so any broadcaster checking this property always sees the pane as
  ''' not closable.
  ''' </summary>
  Public Overrides ReadOnly Property BroadcasterCanClose() As Boolean
    Get
      Return False
    End Get
  End Property

#Region " Protected Methods "

#Region " Data Handling "

  ''' <summary>
  ''' No data is retrieved for this pane; its explorer bars do not depend on a data load.
  ''' </summary>
  Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
  End Sub

  ''' <summary>
  ''' Nothing is bound either, matching the empty retrieve step above.
  ''' </summary>
  Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

  End Sub

  ''' <summary>
  ''' The filter is typed Object, so SelectedIndex and SelectedItem are resolved late, at run time;
  ''' a control without those members throws MissingMemberException. If Basic.IsEmpty reports the
  ''' filter as empty, SetParameterValue is not called and the parameter keeps its earlier value.
  ''' Otherwise index 0 counts as "no choice" and sends Nothing. For example, index 0 sends Nothing,
  ''' and index 3 in a MultiColumnCombo sends SelectedItem.Id.
  ''' </summary>
  Private Sub SetFilterValue(ByVal filterName As String, ByVal filter As Object)
    If Not Basic.IsEmpty(filter) Then
      Dim value As Object = Nothing

      If filter.SelectedIndex > 0 Then
        ' A MultiColumnCombo supplies its selected item's Id; any other control supplies the
        ' selected item's Value.
        If TypeOf filter Is MultiColumnCombo Then
          value = filter.SelectedItem.Id

        Else
          value = filter.SelectedItem.Value
        End If
      End If

      Me._ReportTypeEntity.SetParameterValue(filterName, value)
    End If
  End Sub
#End Region
#End Region

#Region " Methods "

  ''' <summary>
  ''' Builds two levels: each top-level module becomes a collapsed group, and each of its direct
  ''' child modules becomes an item. Deeper modules are not added. Groups are appended without
  ''' clearing the bar, so a second call adds the same groups again.
  ''' </summary>
  Private Sub BuildExplorerBar(ByVal modules As ModuleEntityCollection, ByVal explorer As ExplorerBar)

    For Each module_ As ModuleEntity In modules

      Dim modGroup As New ExplorerBarGroup()
      modGroup.Expanded = False
      modGroup.Text = module_.Name
      ' Group and item keys are module Ids; the click handlers act only on keys that equal one of
      ' their case strings.
      modGroup.Key = module_.Id
      explorer.Groups.Add(modGroup)

      For Each item As ModuleEntity In module_.Modules

        Dim modItem As New ExplorerBarItem()
        modItem.Text = item.Name
        modItem.ToolTipText = item.Name
        modItem.Key = item.Id

        modGroup.Items.Add(modItem)

      Next item
    Next module_

  End Sub

#End Region

  ''' <summary>
  ''' Gives the same identifier, "START", whatever load arguments are passed.
  ''' </summary>
  Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
    Return "START"
  End Function

  ''' <summary>
  ''' Builds an active RatioEntity for the current owner with ratio 1 and depth, height, weight and
  ''' width all 0. The isDefault argument is copied straight into IsDefault.
  ''' </summary>
  Private Function SetCarton(ByVal isDefault As Boolean) As RatioEntity

    Dim ratio As New RatioEntity(AppUser.CurrentOwner)

    ratio.Status = StatusType.CreateSystemStatus( _
        Global.Obtavo.BusinessLogic.StatusType.SystemStatus.Active)
    ratio.Name = "default name"

    If isDefault Then
      ratio.IsDefault = True
    Else
      ratio.IsDefault = False
    End If
    ratio.Depth = 0
    ratio.Height = 0
    ratio.Ratio = 1
    ratio.Weight = 0
    ratio.Width = 0

    Return ratio

  End Function

#Region " Task Handling "

  ''' <summary>
  ''' Nothing happens here when a task closes.
  ''' </summary>
  Protected Overrides Sub TaskClosing(ByVal task As ITaskListener, ByVal ParamArray args() As Object)

  End Sub

#End Region

  ''' <summary>
  ''' Always logs in with the first owner in AppUser.Owners. An empty collection makes the index
  ''' fail. The last-owner name, the login state and AppUser.CurrentOwner are all set before
  ''' AutomaticSwitchUser is called with the login, so the switch runs against the already-updated
  ''' state.
  ''' </summary>
  Private Sub LogIn()
    Dim owner As OwnerEntity = AppUser.Owners(0)
    Dim currentLogin As LoginManager = LoginManager.CurrentLogin

    currentLogin.SetLastOwner(owner.Name)

    currentLogin.State = LoginManager.LoginState.LoggedInCompleted

    AppUser.CurrentOwner = owner

    Dim context As WMSmartApplicationContext = WMSmartApplicationContext.CurrentAppContext
    context.AutomaticSwitchUser(currentLogin)
  End Sub

#Region " Grid - Explorer Bar "

  ''' <summary>
  ''' A key that matches no case does nothing. The Boolean result of ExecuteExplorerItem is ignored
  ''' in every branch.
  ''' </summary>
  Private Sub OwnerModulesExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Janus.Windows.ExplorerBar.ItemEventArgs) Handles OwnerModulesExplorerBar.ItemClick
    Dim explorerItemKey As String = e.Item.Key
    Select Case explorerItemKey
      Case ITEM_AddItem
        ' The item pane opens only when the current owner has at least one item category;
        ' otherwise the click does nothing and shows no message.
        If AppUser.CurrentOwner.ItemCategories.Count > 0 Then
          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.InventoryManagementPane", True)

        End If


      Case ITEM_AddWorkOrderIn


        ' Inbound work orders, outbound work orders, transfer orders and repackage orders all
        ' share the "AddOrder" license check. Inbound and outbound open the same pane with -1 as
        ' the first argument; only the second argument differs, "1" versus "2".
        If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", True, -1, "1")
        Else
          MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Message, _
                              MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                          MessageBoxDefaultButton.Button1, False, 0, _
                               "Adding Work Order", "You are not premitted to add another work order", _
                          "to add another work order you will have to upgrade your license.")
        End If


      Case ITEM_AddWorkOrderOut

        If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", True, -1, "2")
        Else
          MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Message, _
                              MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                          MessageBoxDefaultButton.Button1, False, 0, _
                               "Adding Work Order", "You are not premitted to add another work order", _
                          "to add another work order you will have to upgrade your license.")
        End If


      Case ITEM_AddTransferOrder

        If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then

          ' The transfer order pane gets -1 with "3", the same argument pattern as the work order
          ' branches.
          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.TransferOrderAddEditPane", True, -1, "3")
        Else
          MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Message, _
                              MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                          MessageBoxDefaultButton.Button1, False, 0, _
                               "Adding Transfer Order", "You are not premitted to add another transfer order", _
                          "to add another transfer order you will have to upgrade your license.")
        End If

      Case ITEM_AddRepackageOrder

        If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then

          ' The repackage item opens TransferOrderPane with a single argument,
          ' Basic.AsString(Nothing), rather than the -1 and number pair.
          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.TransferOrderPane", True, Basic.AsString(Nothing))
        Else
          MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Message, _
                              MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                          MessageBoxDefaultButton.Button1, False, 0, _
                               "Adding Repackage Order", "You are not premitted to add another repackage order", _
                          "to add another repackage order you will have to upgrade your license.")
        End If

      Case ITEM_AddContact
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.CrmPane", True)

      Case ITEM_AddWarehouseManager
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.WarehouseManagerPane", True)

      Case ITEM_AddAccount
        ' The account and user checks use the item key itself as the license name, unlike the
        ' shared "AddOrder" and "AddStorage" names. The account pane is given Nothing and then the
        ' current manager's Id.
        If LicenseManager.CurrentLicense.IsLegal(ITEM_AddAccount) Then
          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.InventoryOwnerPane", True, Nothing, ManagerEntity.CurrentManager.Id)
        Else
          MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Message, _
                              MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                          MessageBoxDefaultButton.Button1, False, 0, _
                               "Adding Accounr", "You are not premitted to add another account", _
                          "to add another account you will have to upgrade your license.")
        End If

      Case ITEM_AddUser

        If LicenseManager.CurrentLicense.IsLegal(ITEM_AddUser) Then
          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.UserManagementUserEditPane", True)
        Else
          MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Message, _
                              MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                          MessageBoxDefaultButton.Button1, False, 0, _
                               "Adding User", "You are not premitted to add another user", _
                          "to add another user you will have to upgrade your license.")
        End If


      Case ITEM_AddRole
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.UserManagementRoleEditPane", True)

      Case ITEM_AddWarehouse
        ' Warehouses and stores share the "AddStorage" license check.
        If LicenseManager.CurrentLicense.IsLegal("AddStorage") Then

          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.AddEditWarehousePane", True)
        Else
          MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Message, _
                              MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                          MessageBoxDefaultButton.Button1, False, 0, _
                               "Adding Warehouse", "You are not premitted to add another warehouse", _
                          "to add another warehouse you will have to upgrade your license.")
        End If


      Case ITEM_AddStore
        If LicenseManager.CurrentLicense.IsLegal("AddStorage") Then

          ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.AddEditStorePane", True)
        Else
          MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Message, _
                              MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                          MessageBoxDefaultButton.Button1, False, 0, _
                               "Adding Store", "You are not premitted to add another store", _
                          "to add another store you will have to upgrade your license.")
        End If

      ' These two keys are literal strings rather than constants. "ViewWarehouses" opens the same
      ' pane as ITEM_Warehouses. "ViewAccounts" passes the current owner's manager Id, while
      ' ITEM_Accounts opens ViewOwnersPane with no arguments.
      Case "ViewWarehouses"
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.WarehousesViewPane", False)

      Case "ViewAccounts"
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.ViewOwnersPane", False, AppUser. _
                            CurrentOwner.Manager.Id)

      Case ITEM_Warehouses
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.WarehousesViewPane", False)
      Case ITEM_Stores
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.StoreViewPane", False)
      Case ITEM_Accounts
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.ViewOwnersPane", False)

      Case ITEM_BusinessAssets
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.AssetViewPane", False)

      Case ITEM_ServicePriceList
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.ServicesViewPane", False)

      Case ITEM_CycleCountingHistory
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.CycleCountingViewPane", False)

      Case ITEM_InventoryView
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.InventoryViewPane", False)

      Case ITEM_ItemList
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.ItemsListPane", False)

      Case ITEM_PendingWorkOrders
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.WorkOrderViewPane", False)

      Case ITEM_PostedWorkOrders
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.WorkOrderViewPostedPane", False)

      Case ITEM_PendingTransferOrders
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.TransferOrderViewPane", False)

      Case ITEM_PostedTransferOrders
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.TransferOrderViewPostedPane", False)
      Case ITEM_ViewRepackageOrder
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.RepackageOrderViewPane", False)

      Case ITEM_Contacts
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.CrmViewPane", False)

      Case ITEM_UserManagement
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.UserManagementPane", False)

      ' This branch and the cycle counting branch skip ExecuteExplorerItem. They create the pane
      ' under the parent pane and open it modally. CType throws InvalidCastException if the
      ' created pane is not the expected type.
      Case ITEM_AddBusinessAsset
        Dim paneFullName As String = "Obtavo.Windows.Forms.Panes.AssetPane"
        Dim pane As AssetPane
        pane = CType(GenericPane.CreatePane(paneFullName, Me.ParentPane), _
                                                AssetPane)
        Me.OpenModalPane(pane)

      Case ITEM_AddCycleCounting
        Dim paneFullName As String = "Obtavo.Windows.Forms.Panes.CycleCountingPane"
        Dim pane As CycleCountingPane
        pane = CType(GenericPane.CreatePane(paneFullName, Me.ParentPane), CycleCountingPane)
        Me.OpenModalPane(pane)

      Case ITEM_ViewPriceList
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.PriceListViewPane", False)

      Case ITEM_AddPriceList
        ' A new, unsaved price list for the current owner is passed to the sub pane, which opens
        ' in edit mode.
        Dim priceList As New PriceListEntity(AppUser.CurrentOwner)
        Me.OpenSubPane("Obtavo.Windows.Forms.Panes.PriceListAddPane", True, priceList, True)

      Case ITEM_ViewPurchaseOrder
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.PurchaseOrderViewPane", False)

      ' The purchase order and invoice panes open with forEdit False, even though their keys are
      ' "add" items.
      Case ITEM_AddPurchaseOrder
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.PurchaseOrderAddPane", False)

      Case ITEM_Invoice
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.InvoiceAddPane", False)

      Case ITEM_POS
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.PosTransactionPane", False)

      Case ITEM_ViewWarehousManager
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.ViewManagerPane", False)

      ' The login-stage add items open the same panes as their owner-bar counterparts, but without
      ' the license checks, and the account pane again receives Nothing and the current manager's
      ' Id.
      Case ITEM_LOGIN_AddManager
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.WarehouseManagerPane", True)

      Case ITEM_LOGIN_AddStorage
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.AddEditWarehousePane", True)

      Case ITEM_LOGIN_AddAccount
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.InventoryOwnerPane", True, Nothing, ManagerEntity.CurrentManager.Id)

      Case ITEM_LOGIN_LogIn
        Me.LogIn()

      ' The login user item opens UserManagementPane in view mode, not the user edit pane used by
      ' ITEM_AddUser.
      Case ITEM_LOGIN_AddUser
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.UserManagementPane", False)

      Case ITEM_LOGIN_MailManagerItem
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.MailAdminPane", True)

    End Select
  End Sub

  ''' <summary>
  ''' Passes Nothing as OpenPane's third argument and forwards the edit flag and load arguments
  ''' unchanged. Returns whatever OpenPane returns.
  ''' </summary>
  Private Function ExecuteExplorerItem(ByVal paneName As String, ByVal forEdit As Boolean, ByVal ParamArray loadArgs() As Object) As Boolean
    Return Me.OpenPane(paneName, Me.ParentPane, Nothing, forEdit, loadArgs)
  End Function

#End Region

  ''' <summary>
  ''' Opens report panes, all in view mode. A key not listed here, or listed without a body, leaves
  ''' the click with no effect.
  ''' </summary>
  Private Sub GlobalModulesExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Janus.Windows.ExplorerBar.ItemEventArgs) Handles GlobalModulesExplorerBar.ItemClick
    Select Case e.Item.Key
      Case "ActivityReport"
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.InventoryItemActivityPane", False)
      Case REPORT_InventoryReport
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.InventoryReportOptionPane", False)
      Case "MonthlyVolumeReport"
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.InventoryReportMonthlyVolumePane", False)
      Case "HistoryReport"
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.LogHistoryReportPane", False)
      Case "ForecastReport"
        ExecuteExplorerItem("Obtavo.Windows.Forms.Panes.LogForecastReportPane", False)
      Case "ItemByManufacturer"
      Case "ItemByItem"
    End Select
  End Sub


End Class
End Namespace
