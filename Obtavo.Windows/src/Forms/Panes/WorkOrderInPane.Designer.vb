Namespace Forms.Panes
Partial Class WorkOrderInPane
   Inherits GenericPane

   'Component overrides dispose to clean up the component list.
   '
   Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
         If Not (components Is Nothing) Then
            components.Dispose()
         End If
      End If
      MyBase.Dispose(disposing)
   End Sub

#Region " Windows Form Designer generated code "

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   'Windows Form Designer requires the following declaration.
   'It can be modified using the Windows Form Designer. 
   'Do not modify it using the code editor.
   Friend WithEvents UiCommandManager1 As Janus.Windows.UI.CommandBars.UICommandManager
   Friend WithEvents PanelMain As System.Windows.Forms.Panel
   Friend WithEvents UiCommandBarWorkOrderOut As Janus.Windows.UI.CommandBars.UICommandBar
   Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
   Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
   Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
   Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
   Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
   Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandPost As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandGroupByVisible As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandGroupByCurrentInventory As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandGroupByWorkOrder As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandGroupByCurrentInventory1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandGroupByWorkOrder1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandEditMethod As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandEditModal As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandEditGrid As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandEditModal1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandEditGrid1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents LabelInventoryItemUPCNumber As System.Windows.Forms.Label
   Friend WithEvents LabelInventoryItemName As System.Windows.Forms.Label
   Friend WithEvents UiButtonAddEntry As Janus.Windows.EditControls.UIButton
   Friend WithEvents UiButtonRemoveEntry As Janus.Windows.EditControls.UIButton
   Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandPrintWorkOrder As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandPrintInventory As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandPrintWorkOrder1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandPrintInventory1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents ViewInventoryDataGrid As Obtavo.Windows.Forms.DataGrid
   Friend WithEvents QuickRatioButton As Janus.Windows.EditControls.UIButton
   Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
   Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
   Friend WithEvents MessageSummary As Obtavo.Windows.Forms.MessageSummary
   Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents DataGridWorkOrdEntries As Obtavo.Windows.Forms.DataGrid
   Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
   Friend WithEvents CurrentInventoryPanel As System.Windows.Forms.Panel
   Friend WithEvents CommandAddQuickRatio As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents CommandAddQuickRatio1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents EditBoxInventoryItemManufacturer As Obtavo.Windows.Forms.EditBoxControl
   Friend WithEvents EditBoxlInventoryItemName As Obtavo.Windows.Forms.EditBoxControl
   Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
   Friend WithEvents ItemMultiColumnComboBox As ComboBox
   Friend WithEvents ContentPanel As System.Windows.Forms.Panel
   Friend WithEvents AddEntryGroupBox As Janus.Windows.EditControls.UIGroupBox
   Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
   Friend WithEvents ComboFocusTimer As System.Windows.Forms.Timer
   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents ItemCodeRadioButton As Janus.Windows.EditControls.UIRadioButton
   Friend WithEvents ItemNumberRadioButton As Janus.Windows.EditControls.UIRadioButton
   Friend WithEvents UPCNumberRadioButton As Janus.Windows.EditControls.UIRadioButton

   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout
      Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout
      Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderInPane))
      GridEXLayout1 = New Janus.Windows.GridEX.GridEXLayout
      GridEXLayout2 = New Janus.Windows.GridEX.GridEXLayout
      GridEXLayout3 = New Janus.Windows.GridEX.GridEXLayout
      Me.UiCommandManager1 = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
      Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
      Me.UiCommandBarWorkOrderOut = New Janus.Windows.UI.CommandBars.UICommandBar
      Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
      Me.CommandAddQuickRatio1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddQuickRatio")
      Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
      Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
      Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
      Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
      Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post)
      Me.CommandGroupByVisible = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByVisible")
      Me.CommandGroupByCurrentInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByCurrentInventory")
      Me.CommandGroupByWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWorkOrder")
      Me.CommandGroupByCurrentInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByCurrentInventory")
      Me.CommandGroupByWorkOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWorkOrder")
      Me.CommandEditMethod = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit_Method)
      Me.CommandEditModal1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_EditModal)
      Me.CommandEditGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit_Grid)
      Me.CommandEditModal = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_EditModal)
      Me.CommandEditGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit_Grid)
      Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
      Me.CommandPrintWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PendingWorkOrder)
      Me.CommandPrintInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintInventory")
      Me.CommandPrintWorkOrder = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PendingWorkOrder)
      Me.CommandPrintInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintInventory")
      Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
      Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
      Me.CommandAddQuickRatio = New Janus.Windows.UI.CommandBars.UICommand("CommandAddQuickRatio")
      Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
      Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
      Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
      Me.PanelMain = New System.Windows.Forms.Panel
      Me.ContentPanel = New System.Windows.Forms.Panel
      Me.CurrentInventoryPanel = New System.Windows.Forms.Panel
      Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox
      Me.ViewInventoryDataGrid = New Obtavo.Windows.Forms.DataGrid
      Me.AddEntryGroupBox = New Janus.Windows.EditControls.UIGroupBox
      Me.UiButtonAddEntry = New Janus.Windows.EditControls.UIButton
      Me.QuickRatioButton = New Janus.Windows.EditControls.UIButton
      Me.UiButtonRemoveEntry = New Janus.Windows.EditControls.UIButton
      Me.DataGridWorkOrdEntries = New Obtavo.Windows.Forms.DataGrid
      Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
      Me.Panel1 = New System.Windows.Forms.Panel
      Me.ItemCodeRadioButton = New Janus.Windows.EditControls.UIRadioButton
      Me.ItemNumberRadioButton = New Janus.Windows.EditControls.UIRadioButton
      Me.UPCNumberRadioButton = New Janus.Windows.EditControls.UIRadioButton
      Me.ItemMultiColumnComboBox = New ComboBox
      Me.EditBoxlInventoryItemName = New Obtavo.Windows.Forms.EditBoxControl
      Me.EditBoxInventoryItemManufacturer = New Obtavo.Windows.Forms.EditBoxControl
      Me.LabelInventoryItemUPCNumber = New System.Windows.Forms.Label
      Me.LabelInventoryItemName = New System.Windows.Forms.Label
      Me.MainErrorSplitter = New System.Windows.Forms.Splitter
      Me.MessageSummary = New Obtavo.Windows.Forms.MessageSummary
      Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
      Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
      Me.ComboFocusTimer = New System.Windows.Forms.Timer(Me.components)
      CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.UiCommandBarWorkOrderOut, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TopRebar1.SuspendLayout()
      Me.PanelMain.SuspendLayout()
      Me.ContentPanel.SuspendLayout()
      Me.CurrentInventoryPanel.SuspendLayout()
      CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UiGroupBox3.SuspendLayout()
      CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.AddEntryGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.AddEntryGroupBox.SuspendLayout()
      CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UiGroupBox2.SuspendLayout()
      Me.Panel1.SuspendLayout()
      CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'UiCommandManager1
      '
      Me.UiCommandManager1.BottomRebar = Me.BottomRebar1
      Me.UiCommandManager1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarWorkOrderOut})
      Me.UiCommandManager1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandPost, Me.CommandGroupByVisible, Me.CommandGroupByCurrentInventory, Me.CommandGroupByWorkOrder, Me.CommandEditMethod, Me.CommandEditModal, Me.CommandEditGrid, Me.CommandPrintGrid, Me.CommandPrintWorkOrder, Me.CommandPrintInventory, Me.CommandRefresh, Me.CommandSaveAndClose, Me.CommandAddQuickRatio})
      Me.UiCommandManager1.ContainerControl = Me
      Me.UiCommandManager1.Id = New System.Guid("5d962c75-8a41-4aa8-b350-be285a788f06")
      Me.UiCommandManager1.LeftRebar = Me.LeftRebar1
      Me.UiCommandManager1.LockCommandBars = True
      Me.UiCommandManager1.RightRebar = Me.RightRebar1
      Me.UiCommandManager1.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
      Me.UiCommandManager1.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
      Me.UiCommandManager1.ShowQuickCustomizeMenu = False
      Me.UiCommandManager1.ShowShortcutInToolTips = True
      Me.UiCommandManager1.TopRebar = Me.TopRebar1
      '
      'BottomRebar1
      '
      Me.BottomRebar1.CommandManager = Me.UiCommandManager1
      Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
      Me.BottomRebar1.Name = "BottomRebar1"
      Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
      Me.BottomRebar1.TabIndex = 0
      '
      'UiCommandBarWorkOrderOut
      '
      Me.UiCommandBarWorkOrderOut.CommandManager = Me.UiCommandManager1
      Me.UiCommandBarWorkOrderOut.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandAddQuickRatio1, Me.CommandRefresh1, Me.CommandClose1})
      Me.UiCommandBarWorkOrderOut.Key = "CommandBarWorkOrderOut"
      Me.UiCommandBarWorkOrderOut.Location = New System.Drawing.Point(0, 0)
      Me.UiCommandBarWorkOrderOut.Name = "UiCommandBarWorkOrderOut"
      Me.UiCommandBarWorkOrderOut.RowIndex = 0
      Me.UiCommandBarWorkOrderOut.Size = New System.Drawing.Size(267, 26)
      Me.UiCommandBarWorkOrderOut.TabIndex = 0
      Me.UiCommandBarWorkOrderOut.Text = "CommandBar1"
      '
      'CommandSaveAndClose1
      '
      Me.CommandSaveAndClose1.Image = CType(resources.GetObject("CommandSaveAndClose1.Image"), System.Drawing.Image)
      Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
      Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
      '
      'CommandAddQuickRatio1
      '
      Me.CommandAddQuickRatio1.Key = "CommandAddQuickRatio"
      Me.CommandAddQuickRatio1.Name = "CommandAddQuickRatio1"
      '
      'CommandRefresh1
      '
      Me.CommandRefresh1.Key = COMMAND_Refresh
      Me.CommandRefresh1.Name = "CommandRefresh1"
      Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
      '
      'CommandClose1
      '
      Me.CommandClose1.Key = COMMAND_Close
      Me.CommandClose1.Name = "CommandClose1"
      Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
      '
      'CommandSave
      '
      Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
      Me.CommandSave.Key = COMMAND_Save
      Me.CommandSave.Name = COMMAND_Save
      Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
      Me.CommandSave.Text = "&Save"
      Me.CommandSave.ToolTipText = "Save Work Order"
      '
      'CommandClose
      '
      Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
      Me.CommandClose.Key = COMMAND_Close
      Me.CommandClose.Name = COMMAND_Close
      Me.CommandClose.Text = "Close"
      Me.CommandClose.ToolTipText = "Close Window"
      '
      'CommandPost
      '
      Me.CommandPost.Image = CType(resources.GetObject("CommandPost.Image"), System.Drawing.Image)
      Me.CommandPost.Key = COMMAND_Post
      Me.CommandPost.Name = COMMAND_Post
      Me.CommandPost.Shortcut = System.Windows.Forms.Shortcut.CtrlO
      Me.CommandPost.Text = "P&ost"
      Me.CommandPost.ToolTipText = "Post Work Order"
      '
      'CommandGroupByVisible
      '
      Me.CommandGroupByVisible.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandGroupByCurrentInventory1, Me.CommandGroupByWorkOrder1})
      Me.CommandGroupByVisible.Image = CType(resources.GetObject("CommandGroupByVisible.Image"), System.Drawing.Image)
      Me.CommandGroupByVisible.Key = "CommandGroupByVisible"
      Me.CommandGroupByVisible.Name = "CommandGroupByVisible"
      Me.CommandGroupByVisible.Text = "Group By "
      Me.CommandGroupByVisible.ToolTipText = "Group By Box Visible"
      '
      'CommandGroupByCurrentInventory1
      '
      Me.CommandGroupByCurrentInventory1.Key = "CommandGroupByCurrentInventory"
      Me.CommandGroupByCurrentInventory1.Name = "CommandGroupByCurrentInventory1"
      '
      'CommandGroupByWorkOrder1
      '
      Me.CommandGroupByWorkOrder1.Key = "CommandGroupByWorkOrder"
      Me.CommandGroupByWorkOrder1.Name = "CommandGroupByWorkOrder1"
      '
      'CommandGroupByCurrentInventory
      '
      Me.CommandGroupByCurrentInventory.Key = "CommandGroupByCurrentInventory"
      Me.CommandGroupByCurrentInventory.Name = "CommandGroupByCurrentInventory"
      Me.CommandGroupByCurrentInventory.Text = "Current Inventory Grid"
      '
      'CommandGroupByWorkOrder
      '
      Me.CommandGroupByWorkOrder.Key = "CommandGroupByWorkOrder"
      Me.CommandGroupByWorkOrder.Name = "CommandGroupByWorkOrder"
      Me.CommandGroupByWorkOrder.Text = "Work Order Grid"
      '
      'CommandEditMethod
      '
      Me.CommandEditMethod.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandEditModal1, Me.CommandEditGrid1})
      Me.CommandEditMethod.Key = COMMAND_Edit_Method
      Me.CommandEditMethod.Name = COMMAND_Edit_Method
      Me.CommandEditMethod.Text = "Edit Method"
      '
      'CommandEditModal1
      '
      Me.CommandEditModal1.Checked = Janus.Windows.UI.InheritableBoolean.False
      Me.CommandEditModal1.Key = COMMAND_EditModal
      Me.CommandEditModal1.Name = "CommandEditModal1"
      '
      'CommandEditGrid1
      '
      Me.CommandEditGrid1.Checked = Janus.Windows.UI.InheritableBoolean.True
      Me.CommandEditGrid1.Key = COMMAND_Edit_Grid
      Me.CommandEditGrid1.Name = "CommandEditGrid1"
      '
      'CommandEditModal
      '
      Me.CommandEditModal.Key = COMMAND_EditModal
      Me.CommandEditModal.Name = COMMAND_EditModal
      Me.CommandEditModal.Text = "Edit Each Entry"
      '
      'CommandEditGrid
      '
      Me.CommandEditGrid.Key = COMMAND_Edit_Grid
      Me.CommandEditGrid.Name = COMMAND_Edit_Grid
      Me.CommandEditGrid.Text = "Edit in Grid"
      '
      'CommandPrintGrid
      '
      Me.CommandPrintGrid.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPrintWorkOrder1, Me.CommandPrintInventory1})
      Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
      Me.CommandPrintGrid.Key = COMMAND_PrintGrid
      Me.CommandPrintGrid.Name = COMMAND_PrintGrid
      Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
      Me.CommandPrintGrid.Text = "&Print"
      Me.CommandPrintGrid.ToolTipText = "Print Table"
      '
      'CommandPrintWorkOrder1
      '
      Me.CommandPrintWorkOrder1.Key = COMMAND_PendingWorkOrder
      Me.CommandPrintWorkOrder1.Name = "CommandPrintWorkOrder1"
      '
      'CommandPrintInventory1
      '
      Me.CommandPrintInventory1.Key = "CommandPrintInventory"
      Me.CommandPrintInventory1.Name = "CommandPrintInventory1"
      '
      'CommandPrintWorkOrder
      '
      Me.CommandPrintWorkOrder.Key = COMMAND_PendingWorkOrder
      Me.CommandPrintWorkOrder.Name = COMMAND_PendingWorkOrder
      Me.CommandPrintWorkOrder.Text = "Work Order"
      '
      'CommandPrintInventory
      '
      Me.CommandPrintInventory.Key = "CommandPrintInventory"
      Me.CommandPrintInventory.Name = "CommandPrintInventory"
      Me.CommandPrintInventory.Text = "Inventory"
      '
      'CommandRefresh
      '
      Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
      Me.CommandRefresh.Key = COMMAND_Refresh
      Me.CommandRefresh.Name = COMMAND_Refresh
      Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
      Me.CommandRefresh.Text = "Refresh"
      Me.CommandRefresh.ToolTipText = "Refresh"
      '
      'CommandSaveAndClose
      '
      Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
      Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
      Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
      Me.CommandSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.CtrlK
      Me.CommandSaveAndClose.Text = "O&K"
      Me.CommandSaveAndClose.ToolTipText = "Save Data and Close Window"
      '
      'CommandAddQuickRatio
      '
      Me.CommandAddQuickRatio.Image = CType(resources.GetObject("CommandAddQuickRatio.Image"), System.Drawing.Image)
      Me.CommandAddQuickRatio.Key = "CommandAddQuickRatio"
      Me.CommandAddQuickRatio.Name = "CommandAddQuickRatio"
      Me.CommandAddQuickRatio.Shortcut = System.Windows.Forms.Shortcut.CtrlR
      Me.CommandAddQuickRatio.Text = "Add Item R&atio"
      Me.CommandAddQuickRatio.ToolTipText = "Add Ratio to Selected Item"
      '
      'LeftRebar1
      '
      Me.LeftRebar1.CommandManager = Me.UiCommandManager1
      Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
      Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
      Me.LeftRebar1.Name = "LeftRebar1"
      Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
      Me.LeftRebar1.TabIndex = 0
      '
      'RightRebar1
      '
      Me.RightRebar1.CommandManager = Me.UiCommandManager1
      Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
      Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
      Me.RightRebar1.Name = "RightRebar1"
      Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
      Me.RightRebar1.TabIndex = 0
      '
      'TopRebar1
      '
      Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarWorkOrderOut})
      Me.TopRebar1.CommandManager = Me.UiCommandManager1
      Me.TopRebar1.Controls.Add(Me.UiCommandBarWorkOrderOut)
      Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
      Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
      Me.TopRebar1.Name = "TopRebar1"
      Me.TopRebar1.Size = New System.Drawing.Size(824, 26)
      Me.TopRebar1.TabIndex = 1
      '
      'PanelMain
      '
      Me.PanelMain.AutoScroll = True
      Me.PanelMain.AutoScrollMargin = New System.Drawing.Size(10, 10)
      Me.PanelMain.AutoScrollMinSize = New System.Drawing.Size(804, 522)
      Me.PanelMain.Controls.Add(Me.ContentPanel)
      Me.PanelMain.Controls.Add(Me.MainErrorSplitter)
      Me.PanelMain.Controls.Add(Me.MessageSummary)
      Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
      Me.PanelMain.Location = New System.Drawing.Point(0, 26)
      Me.PanelMain.Name = "PanelMain"
      Me.PanelMain.Size = New System.Drawing.Size(824, 534)
      Me.PanelMain.TabIndex = 0
      '
      'ContentPanel
      '
      Me.ContentPanel.Controls.Add(Me.CurrentInventoryPanel)
      Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
      Me.ContentPanel.Location = New System.Drawing.Point(0, 25)
      Me.ContentPanel.Name = "ContentPanel"
      Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
      Me.ContentPanel.Size = New System.Drawing.Size(824, 509)
      Me.ContentPanel.TabIndex = 2
      '
      'CurrentInventoryPanel
      '
      Me.CurrentInventoryPanel.Controls.Add(Me.UiGroupBox3)
      Me.CurrentInventoryPanel.Controls.Add(Me.AddEntryGroupBox)
      Me.CurrentInventoryPanel.Controls.Add(Me.UiGroupBox2)
      Me.CurrentInventoryPanel.Dock = System.Windows.Forms.DockStyle.Fill
      Me.CurrentInventoryPanel.Location = New System.Drawing.Point(5, 0)
      Me.CurrentInventoryPanel.Name = "CurrentInventoryPanel"
      Me.CurrentInventoryPanel.Padding = New System.Windows.Forms.Padding(5, 2, 5, 5)
      Me.CurrentInventoryPanel.Size = New System.Drawing.Size(814, 504)
      Me.CurrentInventoryPanel.TabIndex = 11
      '
      'UiGroupBox3
      '
      Me.UiGroupBox3.Controls.Add(Me.ViewInventoryDataGrid)
      Me.UiGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
      Me.UiGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.UiGroupBox3.FrameStyle = CType(1, Janus.Windows.EditControls.FrameStyle)
      Me.UiGroupBox3.Location = New System.Drawing.Point(5, 325)
      Me.UiGroupBox3.Name = "UiGroupBox3"
      Me.UiGroupBox3.Padding = New System.Windows.Forms.Padding(10, 5, 10, 0)
      Me.UiGroupBox3.Size = New System.Drawing.Size(804, 171)
      Me.UiGroupBox3.TabIndex = 10
      Me.UiGroupBox3.Text = "Current inventory for this item"
      '
      'ViewInventoryDataGrid
      '
      Me.ViewInventoryDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
      Me.ViewInventoryDataGrid.BorderStyle = CType(1, Janus.Windows.GridEX.BorderStyle)
      Me.ViewInventoryDataGrid.ByWhichColumnToSort = Nothing
      Me.ViewInventoryDataGrid.ColumnAutoResize = True
      Me.ViewInventoryDataGrid.ColumnToSort = Nothing
      Me.ViewInventoryDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
      Me.ViewInventoryDataGrid.EditorsControlStyle.ButtonAppearance = CType(0, Janus.Windows.GridEX.ButtonAppearance)
      Me.ViewInventoryDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
      Me.ViewInventoryDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
      Me.ViewInventoryDataGrid.FocusStyle = CType(2, Janus.Windows.GridEX.FocusStyle)
      Me.ViewInventoryDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
      Me.ViewInventoryDataGrid.GroupByBoxVisible = False
      Me.ViewInventoryDataGrid.GroupMode = CType(2, Janus.Windows.GridEX.GroupMode)
      Me.ViewInventoryDataGrid.GroupRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
      Me.ViewInventoryDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
      Me.ViewInventoryDataGrid.GroupRowVisualStyle = CType(1, Janus.Windows.GridEX.GroupRowVisualStyle)
      Me.ViewInventoryDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
      Me.ViewInventoryDataGrid.GroupTotalRowFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
      Me.ViewInventoryDataGrid.GroupTotals = CType(0, Janus.Windows.GridEX.GroupTotals)
      Me.ViewInventoryDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
      Me.ViewInventoryDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
      Me.ViewInventoryDataGrid.Indent = 24
      Me.ViewInventoryDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ViewInventoryDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(45, Byte), CType(150, Byte))
      GridEXLayout1.IsCurrentLayout = True
      GridEXLayout1.Key = "Items"
      GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
      Me.ViewInventoryDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
      Me.ViewInventoryDataGrid.Location = New System.Drawing.Point(10, 23)
      Me.ViewInventoryDataGrid.Name = "ViewInventoryDataGrid"
      Me.ViewInventoryDataGrid.RecordNavigator = True
      Me.ViewInventoryDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.False
      Me.ViewInventoryDataGrid.RowFormatStyle.BackColor = System.Drawing.Color.WhiteSmoke
      Me.ViewInventoryDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
      Me.ViewInventoryDataGrid.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
      Me.ViewInventoryDataGrid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
      Me.ViewInventoryDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
      Me.ViewInventoryDataGrid.ShowEmptyMessage = False
      Me.ViewInventoryDataGrid.Size = New System.Drawing.Size(784, 145)
      Me.ViewInventoryDataGrid.TabIndex = 11
      Me.ViewInventoryDataGrid.TabKeyBehavior = CType(1, Janus.Windows.GridEX.TabKeyBehavior)
      Me.ViewInventoryDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
      Me.ViewInventoryDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.Gainsboro
      Me.ViewInventoryDataGrid.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
      '
      'AddEntryGroupBox
      '
      Me.AddEntryGroupBox.Controls.Add(Me.UiButtonAddEntry)
      Me.AddEntryGroupBox.Controls.Add(Me.QuickRatioButton)
      Me.AddEntryGroupBox.Controls.Add(Me.UiButtonRemoveEntry)
      Me.AddEntryGroupBox.Controls.Add(Me.DataGridWorkOrdEntries)
      Me.AddEntryGroupBox.Dock = System.Windows.Forms.DockStyle.Top
      Me.AddEntryGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.AddEntryGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
      Me.AddEntryGroupBox.FrameStyle = CType(1, Janus.Windows.EditControls.FrameStyle)
      Me.AddEntryGroupBox.Location = New System.Drawing.Point(5, 82)
      Me.AddEntryGroupBox.Name = "AddEntryGroupBox"
      Me.AddEntryGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 10, 28)
      Me.AddEntryGroupBox.Size = New System.Drawing.Size(804, 243)
      Me.AddEntryGroupBox.TabIndex = 9
      Me.AddEntryGroupBox.Text = "2. Add or edit entry"
      '
      'UiButtonAddEntry
      '
      Me.UiButtonAddEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
      Me.UiButtonAddEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.UiButtonAddEntry.Image = CType(resources.GetObject("UiButtonAddEntry.Image"), System.Drawing.Image)
      Me.UiButtonAddEntry.Location = New System.Drawing.Point(8, 217)
      Me.UiButtonAddEntry.Name = "UiButtonAddEntry"
      Me.UiButtonAddEntry.Size = New System.Drawing.Size(124, 22)
      Me.UiButtonAddEntry.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
      Me.UiButtonAddEntry.TabIndex = 7
      Me.UiButtonAddEntry.Text = "Add Entry"
      '
      'QuickRatioButton
      '
      Me.QuickRatioButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
      Me.QuickRatioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.QuickRatioButton.Image = CType(resources.GetObject("QuickRatioButton.Image"), System.Drawing.Image)
      Me.QuickRatioButton.Location = New System.Drawing.Point(272, 217)
      Me.QuickRatioButton.Name = "QuickRatioButton"
      Me.QuickRatioButton.Size = New System.Drawing.Size(124, 22)
      Me.QuickRatioButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
      Me.QuickRatioButton.TabIndex = 9
      Me.QuickRatioButton.Text = "Add Quick Ratio..."
      Me.QuickRatioButton.Visible = False
      '
      'UiButtonRemoveEntry
      '
      Me.UiButtonRemoveEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
      Me.UiButtonRemoveEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.UiButtonRemoveEntry.Image = CType(resources.GetObject("UiButtonRemoveEntry.Image"), System.Drawing.Image)
      Me.UiButtonRemoveEntry.Location = New System.Drawing.Point(140, 217)
      Me.UiButtonRemoveEntry.Name = "UiButtonRemoveEntry"
      Me.UiButtonRemoveEntry.Size = New System.Drawing.Size(124, 22)
      Me.UiButtonRemoveEntry.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
      Me.UiButtonRemoveEntry.TabIndex = 8
      Me.UiButtonRemoveEntry.Text = "Remove Entry"
      '
      'DataGridWorkOrdEntries
      '
      Me.DataGridWorkOrdEntries.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
      Me.DataGridWorkOrdEntries.ByWhichColumnToSort = Nothing
      Me.DataGridWorkOrdEntries.ColumnAutoResize = True
      Me.DataGridWorkOrdEntries.ColumnToSort = Nothing
      Me.DataGridWorkOrdEntries.Dock = System.Windows.Forms.DockStyle.Fill
      Me.DataGridWorkOrdEntries.EditorsControlStyle.ButtonAppearance = CType(0, Janus.Windows.GridEX.ButtonAppearance)
      Me.DataGridWorkOrdEntries.EmptyMessage = GRID_EMPTY_MESSAGE
      Me.DataGridWorkOrdEntries.EnterKeyBehavior = CType(1, Janus.Windows.GridEX.EnterKeyBehavior)
      Me.DataGridWorkOrdEntries.ExpandableGroups = Janus.Windows.GridEX.InheritableBoolean.Default
      Me.DataGridWorkOrdEntries.FocusCellFormatStyle.BackgroundGradientMode = CType(1, Janus.Windows.GridEX.BackgroundGradientMode)
      Me.DataGridWorkOrdEntries.FocusCellFormatStyle.Key = "FocusedSell"
      Me.DataGridWorkOrdEntries.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Center
      Me.DataGridWorkOrdEntries.FocusCellFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
      Me.DataGridWorkOrdEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
      Me.DataGridWorkOrdEntries.GroupByBoxVisible = False
      Me.DataGridWorkOrdEntries.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.DataGridWorkOrdEntries.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
      Me.DataGridWorkOrdEntries.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
      Me.DataGridWorkOrdEntries.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DataGridWorkOrdEntries.LabelFontColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(45, Byte), CType(150, Byte))
      GridEXLayout2.IsCurrentLayout = True
      GridEXLayout2.Key = "AddWoEntity"
      GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
      Me.DataGridWorkOrdEntries.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout2})
      Me.DataGridWorkOrdEntries.Location = New System.Drawing.Point(10, 23)
      Me.DataGridWorkOrdEntries.Name = "DataGridWorkOrdEntries"
      Me.DataGridWorkOrdEntries.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
      Me.DataGridWorkOrdEntries.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
      Me.DataGridWorkOrdEntries.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
      Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Silver
      Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.Silver
      Me.DataGridWorkOrdEntries.ShowEmptyMessage = False
      Me.DataGridWorkOrdEntries.Size = New System.Drawing.Size(784, 189)
      Me.DataGridWorkOrdEntries.TabIndex = 10
      Me.DataGridWorkOrdEntries.TabKeyBehavior = CType(1, Janus.Windows.GridEX.TabKeyBehavior)
      Me.DataGridWorkOrdEntries.TotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
      Me.DataGridWorkOrdEntries.UpdateMode = CType(1, Janus.Windows.GridEX.UpdateMode)
      Me.DataGridWorkOrdEntries.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
      '
      'UiGroupBox2
      '
      Me.UiGroupBox2.Controls.Add(Me.Panel1)
      Me.UiGroupBox2.Controls.Add(Me.ItemMultiColumnComboBox)
      Me.UiGroupBox2.Controls.Add(Me.EditBoxlInventoryItemName)
      Me.UiGroupBox2.Controls.Add(Me.EditBoxInventoryItemManufacturer)
      Me.UiGroupBox2.Controls.Add(Me.LabelInventoryItemUPCNumber)
      Me.UiGroupBox2.Controls.Add(Me.LabelInventoryItemName)
      Me.UiGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
      Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.UiGroupBox2.FrameStyle = CType(1, Janus.Windows.EditControls.FrameStyle)
      Me.UiGroupBox2.Location = New System.Drawing.Point(5, 2)
      Me.UiGroupBox2.Name = "UiGroupBox2"
      Me.UiGroupBox2.Size = New System.Drawing.Size(804, 80)
      Me.UiGroupBox2.TabIndex = 7
      Me.UiGroupBox2.Text = "1. Select an item"
      '
      'Panel1
      '
      Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(210, Byte), CType(248, Byte))
      Me.Panel1.Controls.Add(Me.ItemCodeRadioButton)
      Me.Panel1.Controls.Add(Me.ItemNumberRadioButton)
      Me.Panel1.Controls.Add(Me.UPCNumberRadioButton)
      Me.Panel1.Location = New System.Drawing.Point(8, 24)
      Me.Panel1.Name = "Panel1"
      Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
      Me.Panel1.Size = New System.Drawing.Size(224, 22)
      Me.Panel1.TabIndex = 27
      '
      'ItemCodeRadioButton
      '
      Me.ItemCodeRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(248, Byte), CType(248, Byte), CType(247, Byte))
      Me.ItemCodeRadioButton.Checked = True
      Me.ItemCodeRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.ItemCodeRadioButton.Location = New System.Drawing.Point(2, 2)
      Me.ItemCodeRadioButton.Name = "ItemCodeRadioButton"
      Me.ItemCodeRadioButton.Size = New System.Drawing.Size(76, 18)
      Me.ItemCodeRadioButton.TabIndex = 1
      Me.ItemCodeRadioButton.TabStop = True
      Me.ItemCodeRadioButton.Text = SEARCH_KEY_ItemCode
      '
      'ItemNumberRadioButton
      '
      Me.ItemNumberRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(248, Byte), CType(248, Byte), CType(247, Byte))
      Me.ItemNumberRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.ItemNumberRadioButton.Location = New System.Drawing.Point(78, 2)
      Me.ItemNumberRadioButton.Name = "ItemNumberRadioButton"
      Me.ItemNumberRadioButton.Size = New System.Drawing.Size(72, 18)
      Me.ItemNumberRadioButton.TabIndex = 2
      Me.ItemNumberRadioButton.Text = SEARCH_KEY_ItemNo
      '
      'UPCNumberRadioButton
      '
      Me.UPCNumberRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(248, Byte), CType(248, Byte), CType(247, Byte))
      Me.UPCNumberRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.UPCNumberRadioButton.Location = New System.Drawing.Point(150, 2)
      Me.UPCNumberRadioButton.Name = "UPCNumberRadioButton"
      Me.UPCNumberRadioButton.Size = New System.Drawing.Size(72, 18)
      Me.UPCNumberRadioButton.TabIndex = 3
      Me.UPCNumberRadioButton.Text = SEARCH_KEY_UPCNo
      '
      'ItemMultiColumnComboBox
      '
      Me.ItemMultiColumnComboBox.AllowDelete = False
      Me.ItemMultiColumnComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
      Me.ItemMultiColumnComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
      Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemMultiColumnComboBox, False)
      Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemMultiColumnComboBox, True)
      Me.MainErrorTextBoxValidator.SetDataType(Me.ItemMultiColumnComboBox, CType(0, DataTypeConstants))
      GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
      Me.ItemMultiColumnComboBox.DesignTimeLayout = GridEXLayout3
      Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemMultiColumnComboBox, "Item")
      Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemMultiColumnComboBox, "* Please select a value *")
      Me.ItemMultiColumnComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.ItemMultiColumnComboBox.Location = New System.Drawing.Point(8, 52)
      Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemMultiColumnComboBox, "")
      Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemMultiColumnComboBox, "")
      Me.ItemMultiColumnComboBox.Name = "ItemMultiColumnComboBox"
      Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemMultiColumnComboBox, "")
      Me.MainErrorTextBoxValidator.SetRequired(Me.ItemMultiColumnComboBox, True)
      Me.ItemMultiColumnComboBox.SelectedItem = Nothing
      Me.ItemMultiColumnComboBox.SelectedObject = Nothing
      Me.ItemMultiColumnComboBox.Size = New System.Drawing.Size(224, 20)
      Me.ItemMultiColumnComboBox.SortName = Nothing
      Me.ItemMultiColumnComboBox.TabIndex = 4
      Me.ItemMultiColumnComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
      Me.ItemMultiColumnComboBox.Value = Nothing
      '
      'EditBoxlInventoryItemName
      '
      Me.EditBoxlInventoryItemName.BackColor = System.Drawing.Color.FromArgb(CType(248, Byte), CType(248, Byte), CType(247, Byte))
      Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxlInventoryItemName, False)
      Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxlInventoryItemName, True)
      Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxlInventoryItemName, CType(0, DataTypeConstants))
      Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxlInventoryItemName, "")
      Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxlInventoryItemName, "")
      Me.EditBoxlInventoryItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.EditBoxlInventoryItemName.Location = New System.Drawing.Point(385, 24)
      Me.EditBoxlInventoryItemName.MaxLength = "32767"
      Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxlInventoryItemName, "")
      Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxlInventoryItemName, "")
      Me.EditBoxlInventoryItemName.Multiline = True
      Me.EditBoxlInventoryItemName.Name = "EditBoxlInventoryItemName"
      Me.EditBoxlInventoryItemName.ReadOnly = True
      Me.EditBoxlInventoryItemName.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
      Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxlInventoryItemName, "")
      Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxlInventoryItemName, False)
      Me.EditBoxlInventoryItemName.ScrollBars = System.Windows.Forms.ScrollBars.None
      Me.EditBoxlInventoryItemName.Size = New System.Drawing.Size(180, 20)
      Me.EditBoxlInventoryItemName.TabIndex = 5
      '
      'EditBoxInventoryItemManufacturer
      '
      Me.EditBoxInventoryItemManufacturer.BackColor = System.Drawing.Color.FromArgb(CType(248, Byte), CType(248, Byte), CType(247, Byte))
      Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxInventoryItemManufacturer, False)
      Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxInventoryItemManufacturer, True)
      Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxInventoryItemManufacturer, CType(0, DataTypeConstants))
      Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxInventoryItemManufacturer, "")
      Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxInventoryItemManufacturer, "")
      Me.EditBoxInventoryItemManufacturer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.EditBoxInventoryItemManufacturer.Location = New System.Drawing.Point(385, 52)
      Me.EditBoxInventoryItemManufacturer.MaxLength = "32767"
      Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxInventoryItemManufacturer, "")
      Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxInventoryItemManufacturer, "")
      Me.EditBoxInventoryItemManufacturer.Multiline = True
      Me.EditBoxInventoryItemManufacturer.Name = "EditBoxInventoryItemManufacturer"
      Me.EditBoxInventoryItemManufacturer.ReadOnly = True
      Me.EditBoxInventoryItemManufacturer.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
      Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxInventoryItemManufacturer, "")
      Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxInventoryItemManufacturer, False)
      Me.EditBoxInventoryItemManufacturer.ScrollBars = System.Windows.Forms.ScrollBars.None
      Me.EditBoxInventoryItemManufacturer.Size = New System.Drawing.Size(180, 20)
      Me.EditBoxInventoryItemManufacturer.TabIndex = 6
      '
      'LabelInventoryItemUPCNumber
      '
      Me.LabelInventoryItemUPCNumber.BackColor = System.Drawing.Color.Transparent
      Me.LabelInventoryItemUPCNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.LabelInventoryItemUPCNumber.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LabelInventoryItemUPCNumber.Location = New System.Drawing.Point(305, 52)
      Me.LabelInventoryItemUPCNumber.Name = "LabelInventoryItemUPCNumber"
      Me.LabelInventoryItemUPCNumber.Size = New System.Drawing.Size(84, 20)
      Me.LabelInventoryItemUPCNumber.TabIndex = 26
      Me.LabelInventoryItemUPCNumber.Text = "Manufacturer:"
      Me.LabelInventoryItemUPCNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'LabelInventoryItemName
      '
      Me.LabelInventoryItemName.BackColor = System.Drawing.Color.Transparent
      Me.LabelInventoryItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
      Me.LabelInventoryItemName.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LabelInventoryItemName.Location = New System.Drawing.Point(305, 24)
      Me.LabelInventoryItemName.Name = "LabelInventoryItemName"
      Me.LabelInventoryItemName.Size = New System.Drawing.Size(84, 20)
      Me.LabelInventoryItemName.TabIndex = 23
      Me.LabelInventoryItemName.Text = "Description:"
      Me.LabelInventoryItemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'MainErrorSplitter
      '
      Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
      Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 24)
      Me.MainErrorSplitter.Name = "MainErrorSplitter"
      Me.MainErrorSplitter.Size = New System.Drawing.Size(824, 1)
      Me.MainErrorSplitter.TabIndex = 1
      Me.MainErrorSplitter.TabStop = False
      '
      'MessageSummary
      '
      Me.MessageSummary.Caption = "This form is valid."
      Me.MessageSummary.Dock = System.Windows.Forms.DockStyle.Top
      Me.MessageSummary.ErrorImage = CType(resources.GetObject("MessageSummary.ErrorImage"), System.Drawing.Image)
      Me.MessageSummary.InfoImage = CType(resources.GetObject("MessageSummary.InfoImage"), System.Drawing.Image)
      Me.MessageSummary.InvalidBackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
      Me.MessageSummary.IsAlwaysVisible = True
      Me.MessageSummary.IsCaptionAlwaysVisible = True
      Me.MessageSummary.IsExpandable = True
      Me.MessageSummary.Location = New System.Drawing.Point(0, 0)
      Me.MessageSummary.Name = "MessageSummary"
      Me.MessageSummary.Padding = New System.Windows.Forms.Padding(3)
      Me.MessageSummary.Size = New System.Drawing.Size(824, 24)
      Me.MessageSummary.Splitter = Me.MainErrorSplitter
      Me.MessageSummary.TabIndex = 0
      Me.MessageSummary.TabStop = False
      Me.MessageSummary.VisibilityTimerDelay = 100
      Me.MessageSummary.Visible = False
      '
      'MainErrorProvider
      '
      Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
      Me.MainErrorProvider.ContainerControl = Me
      '
      'MainErrorTextBoxValidator
      '
      Me.MainErrorTextBoxValidator.DisplayControl = Me.MessageSummary
      Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
      Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
      Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
      '
      'ComboFocusTimer
      '
      Me.ComboFocusTimer.Interval = 15
      '
      'WorkOrderInPane
      '
      Me.Controls.Add(Me.PanelMain)
      Me.Controls.Add(Me.TopRebar1)
      Me.Name = "WorkOrderInPane"
      Me.PaneErrorBox = Me.MessageSummary
      Me.PaneErrorProvider = Me.MainErrorProvider
      Me.PaneValidator = Me.MainErrorTextBoxValidator
      Me.Size = New System.Drawing.Size(824, 560)
      Me.Title = "Work Order In"
      CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.UiCommandBarWorkOrderOut, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TopRebar1.ResumeLayout(False)
      Me.PanelMain.ResumeLayout(False)
      Me.ContentPanel.ResumeLayout(False)
      Me.CurrentInventoryPanel.ResumeLayout(False)
      CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UiGroupBox3.ResumeLayout(False)
      CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.AddEntryGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
      Me.AddEntryGroupBox.ResumeLayout(False)
      CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UiGroupBox2.ResumeLayout(False)
      Me.Panel1.ResumeLayout(False)
      CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

#End Region

End Class
End Namespace
