Namespace Forms.Panes
Partial Class WorkOrderOutPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderOutPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.UiCommandManager1 = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.UiCommandBarWorkOrderOut = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.CommandRepackage1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Repackage)
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.CommandRefresh2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandRepackage = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Repackage)
        Me.CommandCalculator = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Calculator)
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post)
        Me.CommandGroupByVisible = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByVisible")
        Me.CommandGroupByCurrentInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByCurrentInventory")
        Me.CommandGroupByWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWorkOrder")
        Me.CommandGroupByCurrentInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByCurrentInventory")
        Me.CommandGroupByWorkOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWorkOrder")
        Me.CommandEditMethod = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit_Method)
        Me.CommandEditModal1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_EditModal)
        Me.CommandEditGrid1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit_Grid)
        Me.CommandEditModal = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_EditModal)
        Me.CommandEditGrid = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit_Grid)
        Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
        Me.CommandPrintWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PendingWorkOrder)
        Me.CommandPrintInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintInventory")
        Me.CommandPrintWorkOrder = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PendingWorkOrder)
        Me.CommandPrintInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintInventory")
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.AddEditItemPanel = New System.Windows.Forms.Panel()
        Me.AddEditEntriesGroupBox = New Janus.Windows.EditControls.UIGroupBox()
        Me.RemoveEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.EditEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.AddEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.DataGridWorkOrdEntries = New Obtavo.Windows.Forms.DataGrid()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.ViewInventoryDataGrid = New Obtavo.Windows.Forms.DataGrid()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ItemCodeRadioButton = New Janus.Windows.EditControls.UIRadioButton()
        Me.ItemNumberRadioButton = New Janus.Windows.EditControls.UIRadioButton()
        Me.UPCNumberRadioButton = New Janus.Windows.EditControls.UIRadioButton()
        Me.ItemsMultiColumnCombo = New Obtavo.Windows.Forms.ComboBox()
        Me.InventoryItemManufacturerEditBox = New Obtavo.Windows.Forms.EditBoxControl()
        Me.InventoryItemNameEditBox = New Obtavo.Windows.Forms.EditBoxControl()
        Me.InventoryItemUPCNumber = New System.Windows.Forms.Label()
        Me.InventoryItemNameLabel = New System.Windows.Forms.Label()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MessageSummary = New Obtavo.Windows.Forms.MessageSummary()
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ComboFocusTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarWorkOrderOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar2.SuspendLayout()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.AddEditItemPanel.SuspendLayout()
        CType(Me.AddEditEntriesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddEditEntriesGroupBox.SuspendLayout()
        CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiCommandManager1
        '
        Me.UiCommandManager1.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandManager1.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandManager1.AllowMerge = False
        Me.UiCommandManager1.BottomRebar = Me.BottomRebar2
        Me.UiCommandManager1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarWorkOrderOut})
        Me.UiCommandManager1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave2, Me.CommandClose2, Me.CommandSaveAndClose, Me.CommandRefresh2, Me.CommandRepackage, Me.CommandCalculator})
        Me.UiCommandManager1.ContainerControl = Me
        Me.UiCommandManager1.Id = New System.Guid("cc759b26-fe92-43f6-81df-792bbcce7784")
        Me.UiCommandManager1.LeftRebar = Me.LeftRebar2
        Me.UiCommandManager1.LockCommandBars = True
        Me.UiCommandManager1.RightRebar = Me.RightRebar2
        Me.UiCommandManager1.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandManager1.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandManager1.ShowQuickCustomizeMenu = False
        Me.UiCommandManager1.ShowShortcutInToolTips = True
        Me.UiCommandManager1.TopRebar = Me.TopRebar2
        '
        'BottomRebar2
        '
        Me.BottomRebar2.CommandManager = Me.UiCommandManager1
        Me.BottomRebar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar2.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar2.Name = "BottomRebar2"
        Me.BottomRebar2.Size = New System.Drawing.Size(0, 0)
        Me.BottomRebar2.TabIndex = 0
        '
        'UiCommandBarWorkOrderOut
        '
        Me.UiCommandBarWorkOrderOut.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBarWorkOrderOut.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBarWorkOrderOut.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBarWorkOrderOut.CommandManager = Me.UiCommandManager1
        Me.UiCommandBarWorkOrderOut.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandRepackage1, Me.CommandRefresh1, Me.CommandClose1})
        Me.UiCommandBarWorkOrderOut.Key = "CommandBarWorkOrderOut"
        Me.UiCommandBarWorkOrderOut.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarWorkOrderOut.Name = "UiCommandBarWorkOrderOut"
        Me.UiCommandBarWorkOrderOut.RowIndex = 0
        Me.UiCommandBarWorkOrderOut.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBarWorkOrderOut.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBarWorkOrderOut.Size = New System.Drawing.Size(249, 26)
        Me.UiCommandBarWorkOrderOut.TabIndex = 0
        Me.UiCommandBarWorkOrderOut.Text = "CommandBar1"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        '
        'CommandRepackage1
        '
        Me.CommandRepackage1.Image = CType(resources.GetObject("CommandRepackage1.Image"), System.Drawing.Image)
        Me.CommandRepackage1.Key = Me.COMMAND_Repackage
        Me.CommandRepackage1.Name = "CommandRepackage1"
        '
        'CommandRefresh1
        '
        Me.CommandRefresh1.Key = Me.COMMAND_Refresh
        Me.CommandRefresh1.Name = "CommandRefresh1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = Me.COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        '
        'CommandSave2
        '
        Me.CommandSave2.Key = Me.COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        Me.CommandSave2.Text = "Save"
        Me.CommandSave2.ToolTipText = "Save"
        '
        'CommandClose2
        '
        Me.CommandClose2.Image = CType(resources.GetObject("CommandClose2.Image"), System.Drawing.Image)
        Me.CommandClose2.Key = Me.COMMAND_Close
        Me.CommandClose2.Name = "CommandClose2"
        Me.CommandClose2.Text = "Close"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSaveAndClose.Text = "O&K"
        Me.CommandSaveAndClose.ToolTipText = "Save Data and Close Window"
        '
        'CommandRefresh2
        '
        Me.CommandRefresh2.Image = CType(resources.GetObject("CommandRefresh2.Image"), System.Drawing.Image)
        Me.CommandRefresh2.Key = Me.COMMAND_Refresh
        Me.CommandRefresh2.Name = "CommandRefresh2"
        Me.CommandRefresh2.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh2.Text = "Refresh"
        Me.CommandRefresh2.ToolTipText = "Referesh"
        '
        'CommandRepackage
        '
        Me.CommandRepackage.Key = Me.COMMAND_Repackage
        Me.CommandRepackage.Name = Me.COMMAND_Repackage
        Me.CommandRepackage.Text = "Repackage"
        Me.CommandRepackage.ToolTipText = "Repackage Item"
        '
        'CommandCalculator
        '
        Me.CommandCalculator.Key = Me.COMMAND_Calculator
        Me.CommandCalculator.Name = Me.COMMAND_Calculator
        Me.CommandCalculator.Text = "Calculator"
        '
        'LeftRebar2
        '
        Me.LeftRebar2.CommandManager = Me.UiCommandManager1
        Me.LeftRebar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar2.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar2.Name = "LeftRebar2"
        Me.LeftRebar2.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar2.TabIndex = 0
        '
        'RightRebar2
        '
        Me.RightRebar2.CommandManager = Me.UiCommandManager1
        Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar2.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar2.Name = "RightRebar2"
        Me.RightRebar2.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar2.TabIndex = 0
        '
        'TopRebar2
        '
        Me.TopRebar2.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarWorkOrderOut})
        Me.TopRebar2.CommandManager = Me.UiCommandManager1
        Me.TopRebar2.Controls.Add(Me.UiCommandBarWorkOrderOut)
        Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar2.Name = "TopRebar2"
        Me.TopRebar2.Size = New System.Drawing.Size(855, 26)
        Me.TopRebar2.TabIndex = 0
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Nothing
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
        Me.BottomRebar1.TabIndex = 0
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSave.Text = "&Save"
        Me.CommandSave.ToolTipText = "Save Work Order"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose.Text = "Close"
        Me.CommandClose.ToolTipText = "Close Window"
        '
        'CommandPost
        '
        Me.CommandPost.Image = CType(resources.GetObject("CommandPost.Image"), System.Drawing.Image)
        Me.CommandPost.Key = Me.COMMAND_Post
        Me.CommandPost.Name = Me.COMMAND_Post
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
        Me.CommandEditMethod.Key = Me.COMMAND_Edit_Method
        Me.CommandEditMethod.Name = Me.COMMAND_Edit_Method
        Me.CommandEditMethod.Text = "Edit Method"
        '
        'CommandEditModal1
        '
        Me.CommandEditModal1.Checked = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandEditModal1.Key = Me.COMMAND_EditModal
        Me.CommandEditModal1.Name = "CommandEditModal1"
        '
        'CommandEditGrid1
        '
        Me.CommandEditGrid1.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandEditGrid1.Key = Me.COMMAND_Edit_Grid
        Me.CommandEditGrid1.Name = "CommandEditGrid1"
        '
        'CommandEditModal
        '
        Me.CommandEditModal.Key = Me.COMMAND_EditModal
        Me.CommandEditModal.Name = Me.COMMAND_EditModal
        Me.CommandEditModal.Text = "Edit Each Entry"
        '
        'CommandEditGrid
        '
        Me.CommandEditGrid.Key = Me.COMMAND_Edit_Grid
        Me.CommandEditGrid.Name = Me.COMMAND_Edit_Grid
        Me.CommandEditGrid.Text = "Edit in Grid"
        '
        'CommandPrint
        '
        Me.CommandPrint.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPrintWorkOrder1, Me.CommandPrintInventory1})
        Me.CommandPrint.Image = CType(resources.GetObject("CommandPrint.Image"), System.Drawing.Image)
        Me.CommandPrint.Key = Me.COMMAND_Print
        Me.CommandPrint.Name = Me.COMMAND_Print
        Me.CommandPrint.Text = "Print Grid"
        '
        'CommandPrintWorkOrder1
        '
        Me.CommandPrintWorkOrder1.Key = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder1.Name = "CommandPrintWorkOrder1"
        '
        'CommandPrintInventory1
        '
        Me.CommandPrintInventory1.Key = "CommandPrintInventory"
        Me.CommandPrintInventory1.Name = "CommandPrintInventory1"
        '
        'CommandPrintWorkOrder
        '
        Me.CommandPrintWorkOrder.Key = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder.Name = Me.COMMAND_PendingWorkOrder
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
        Me.CommandRefresh.Key = Me.COMMAND_Refresh
        Me.CommandRefresh.Name = Me.COMMAND_Refresh
        Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.CommandRefresh.Text = "&Refresh"
        Me.CommandRefresh.ToolTipText = "Refresh Data"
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
        Me.TopRebar1.CommandManager = Me.UiCommandManager1
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(855, 0)
        Me.TopRebar1.TabIndex = 1
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelMain.Controls.Add(Me.ContentPanel)
        Me.PanelMain.Controls.Add(Me.MainErrorSplitter)
        Me.PanelMain.Controls.Add(Me.MessageSummary)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 26)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(855, 558)
        Me.PanelMain.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.AddEditItemPanel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.ContentPanel.Size = New System.Drawing.Size(855, 535)
        Me.ContentPanel.TabIndex = 5
        '
        'AddEditItemPanel
        '
        Me.AddEditItemPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AddEditItemPanel.Controls.Add(Me.AddEditEntriesGroupBox)
        Me.AddEditItemPanel.Controls.Add(Me.UiGroupBox1)
        Me.AddEditItemPanel.Controls.Add(Me.UiGroupBox2)
        Me.AddEditItemPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddEditItemPanel.Location = New System.Drawing.Point(5, 0)
        Me.AddEditItemPanel.Name = "AddEditItemPanel"
        Me.AddEditItemPanel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.AddEditItemPanel.Size = New System.Drawing.Size(845, 530)
        Me.AddEditItemPanel.TabIndex = 10
        '
        'AddEditEntriesGroupBox
        '
        Me.AddEditEntriesGroupBox.Controls.Add(Me.RemoveEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.EditEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.AddEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.DataGridWorkOrdEntries)
        Me.AddEditEntriesGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AddEditEntriesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddEditEntriesGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.AddEditEntriesGroupBox.Location = New System.Drawing.Point(5, 320)
        Me.AddEditEntriesGroupBox.Name = "AddEditEntriesGroupBox"
        Me.AddEditEntriesGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 0, 28)
        Me.AddEditEntriesGroupBox.Size = New System.Drawing.Size(835, 200)
        Me.AddEditEntriesGroupBox.TabIndex = 6
        Me.AddEditEntriesGroupBox.Text = "3. Add or edit entries"
        '
        'RemoveEntryButton
        '
        Me.RemoveEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemoveEntryButton.Image = CType(resources.GetObject("RemoveEntryButton.Image"), System.Drawing.Image)
        Me.RemoveEntryButton.Location = New System.Drawing.Point(142, 176)
        Me.RemoveEntryButton.Name = "RemoveEntryButton"
        Me.RemoveEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.RemoveEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RemoveEntryButton.TabIndex = 10
        Me.RemoveEntryButton.Text = "Remove Entry"
        '
        'EditEntryButton
        '
        Me.EditEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditEntryButton.Image = CType(resources.GetObject("EditEntryButton.Image"), System.Drawing.Image)
        Me.EditEntryButton.Location = New System.Drawing.Point(274, 176)
        Me.EditEntryButton.Name = "EditEntryButton"
        Me.EditEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.EditEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.EditEntryButton.TabIndex = 9
        Me.EditEntryButton.Text = "Edit Entry..."
        Me.EditEntryButton.Visible = False
        '
        'AddEntryButton
        '
        Me.AddEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddEntryButton.Image = CType(resources.GetObject("AddEntryButton.Image"), System.Drawing.Image)
        Me.AddEntryButton.Location = New System.Drawing.Point(10, 176)
        Me.AddEntryButton.Name = "AddEntryButton"
        Me.AddEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.AddEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.AddEntryButton.TabIndex = 8
        Me.AddEntryButton.Text = "Add Entries"
        '
        'DataGridWorkOrdEntries
        '
        Me.DataGridWorkOrdEntries.AlternatingColors = True
        Me.DataGridWorkOrdEntries.ByWhichColumnToSort = Nothing
        Me.DataGridWorkOrdEntries.ColumnAutoResize = True
        Me.DataGridWorkOrdEntries.ColumnToSort = Nothing
        Me.DataGridWorkOrdEntries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridWorkOrdEntries.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.XP
        Me.DataGridWorkOrdEntries.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.DataGridWorkOrdEntries.ExpandableGroups = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.DataGridWorkOrdEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridWorkOrdEntries.GroupByBoxVisible = False
        Me.DataGridWorkOrdEntries.GroupMode = Janus.Windows.GridEX.GroupMode.Continuous
        Me.DataGridWorkOrdEntries.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.VisualStyleManager
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridWorkOrdEntries.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.DataGridWorkOrdEntries.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridWorkOrdEntries.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "AddWoEntity"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.DataGridWorkOrdEntries.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.DataGridWorkOrdEntries.Location = New System.Drawing.Point(10, 23)
        Me.DataGridWorkOrdEntries.Name = "DataGridWorkOrdEntries"
        Me.DataGridWorkOrdEntries.RecordNavigator = True
        Me.DataGridWorkOrdEntries.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.DataGridWorkOrdEntries.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.DataGridWorkOrdEntries.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
        Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Silver
        Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.Silver
        Me.DataGridWorkOrdEntries.ShowEmptyMessage = False
        Me.DataGridWorkOrdEntries.Size = New System.Drawing.Size(825, 146)
        Me.DataGridWorkOrdEntries.TabIndex = 11
        Me.DataGridWorkOrdEntries.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.DataGridWorkOrdEntries.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.DataGridWorkOrdEntries.UpdateMode = Janus.Windows.GridEX.UpdateMode.WhenValidating
        Me.DataGridWorkOrdEntries.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Controls.Add(Me.ViewInventoryDataGrid)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(5, 72)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Padding = New System.Windows.Forms.Padding(10, 5, 0, 5)
        Me.UiGroupBox1.Size = New System.Drawing.Size(835, 248)
        Me.UiGroupBox1.TabIndex = 7
        Me.UiGroupBox1.Text = "2. Enter the required quantities"
        '
        'ViewInventoryDataGrid
        '
        Me.ViewInventoryDataGrid.AlternatingColors = True
        Me.ViewInventoryDataGrid.BorderStyle = Janus.Windows.GridEX.BorderStyle.FixedSingle
        Me.ViewInventoryDataGrid.ByWhichColumnToSort = Nothing
        Me.ViewInventoryDataGrid.ColumnAutoResize = True
        Me.ViewInventoryDataGrid.ColumnToSort = Nothing
        Me.ViewInventoryDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewInventoryDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.XP
        Me.ViewInventoryDataGrid.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.ViewInventoryDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.ViewInventoryDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ViewInventoryDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ViewInventoryDataGrid.GroupByBoxVisible = False
        Me.ViewInventoryDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Continuous
        Me.ViewInventoryDataGrid.GroupRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ViewInventoryDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.ViewInventoryDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.VisualStyleManager
        Me.ViewInventoryDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.ViewInventoryDataGrid.GroupTotalRowFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ViewInventoryDataGrid.GroupTotals = Janus.Windows.GridEX.GroupTotals.Always
        Me.ViewInventoryDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ViewInventoryDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.ViewInventoryDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.ViewInventoryDataGrid.Indent = 24
        Me.ViewInventoryDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewInventoryDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout2.IsCurrentLayout = True
        GridEXLayout2.Key = "Items"
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.ViewInventoryDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout2})
        Me.ViewInventoryDataGrid.Location = New System.Drawing.Point(10, 23)
        Me.ViewInventoryDataGrid.Name = "ViewInventoryDataGrid"
        Me.ViewInventoryDataGrid.RecordNavigator = True
        Me.ViewInventoryDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.ViewInventoryDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ViewInventoryDataGrid.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.ViewInventoryDataGrid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
        Me.ViewInventoryDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ViewInventoryDataGrid.ShowEmptyMessage = False
        Me.ViewInventoryDataGrid.Size = New System.Drawing.Size(825, 217)
        Me.ViewInventoryDataGrid.TabIndex = 7
        Me.ViewInventoryDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.ViewInventoryDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ViewInventoryDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ViewInventoryDataGrid.UpdateMode = Janus.Windows.GridEX.UpdateMode.WhenValidating
        Me.ViewInventoryDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Controls.Add(Me.Panel1)
        Me.UiGroupBox2.Controls.Add(Me.ItemsMultiColumnCombo)
        Me.UiGroupBox2.Controls.Add(Me.InventoryItemManufacturerEditBox)
        Me.UiGroupBox2.Controls.Add(Me.InventoryItemNameEditBox)
        Me.UiGroupBox2.Controls.Add(Me.InventoryItemUPCNumber)
        Me.UiGroupBox2.Controls.Add(Me.InventoryItemNameLabel)
        Me.UiGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox2.Location = New System.Drawing.Point(5, 0)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(835, 72)
        Me.UiGroupBox2.TabIndex = 0
        Me.UiGroupBox2.Text = "1. Select an item"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Panel1.Controls.Add(Me.ItemCodeRadioButton)
        Me.Panel1.Controls.Add(Me.ItemNumberRadioButton)
        Me.Panel1.Controls.Add(Me.UPCNumberRadioButton)
        Me.Panel1.Location = New System.Drawing.Point(8, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.Size = New System.Drawing.Size(224, 22)
        Me.Panel1.TabIndex = 28
        '
        'ItemCodeRadioButton
        '
        Me.ItemCodeRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ItemCodeRadioButton.Checked = True
        Me.ItemCodeRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemCodeRadioButton.Location = New System.Drawing.Point(2, 2)
        Me.ItemCodeRadioButton.Name = "ItemCodeRadioButton"
        Me.ItemCodeRadioButton.Size = New System.Drawing.Size(76, 18)
        Me.ItemCodeRadioButton.TabIndex = 1
        Me.ItemCodeRadioButton.TabStop = True
        Me.ItemCodeRadioButton.Text = "Item Code"
        '
        'ItemNumberRadioButton
        '
        Me.ItemNumberRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ItemNumberRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemNumberRadioButton.Location = New System.Drawing.Point(78, 2)
        Me.ItemNumberRadioButton.Name = "ItemNumberRadioButton"
        Me.ItemNumberRadioButton.Size = New System.Drawing.Size(72, 18)
        Me.ItemNumberRadioButton.TabIndex = 2
        Me.ItemNumberRadioButton.Text = "Item No."
        '
        'UPCNumberRadioButton
        '
        Me.UPCNumberRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.UPCNumberRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UPCNumberRadioButton.Location = New System.Drawing.Point(150, 2)
        Me.UPCNumberRadioButton.Name = "UPCNumberRadioButton"
        Me.UPCNumberRadioButton.Size = New System.Drawing.Size(72, 18)
        Me.UPCNumberRadioButton.TabIndex = 3
        Me.UPCNumberRadioButton.Text = "UPC No."
        '
        'ItemsMultiColumnCombo
        '
        Me.ItemsMultiColumnCombo.AllowDelete = False
        Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.String)
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout3
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(8, 48)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
        Me.ItemsMultiColumnCombo.SelectedItem = Nothing
        Me.ItemsMultiColumnCombo.SelectedObject = Nothing
        Me.ItemsMultiColumnCombo.Size = New System.Drawing.Size(224, 20)
        Me.ItemsMultiColumnCombo.SortName = Nothing
        Me.ItemsMultiColumnCombo.TabIndex = 4
        Me.ItemsMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ItemsMultiColumnCombo.Value = Nothing
        '
        'InventoryItemManufacturerEditBox
        '
        Me.InventoryItemManufacturerEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.InventoryItemManufacturerEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.InventoryItemManufacturerEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.InventoryItemManufacturerEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.InventoryItemManufacturerEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.InventoryItemManufacturerEditBox, "")
        Me.InventoryItemManufacturerEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.InventoryItemManufacturerEditBox.Location = New System.Drawing.Point(408, 48)
        Me.InventoryItemManufacturerEditBox.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.InventoryItemManufacturerEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.InventoryItemManufacturerEditBox, "")
        Me.InventoryItemManufacturerEditBox.Multiline = True
        Me.InventoryItemManufacturerEditBox.Name = "InventoryItemManufacturerEditBox"
        Me.InventoryItemManufacturerEditBox.ReadOnly = True
        Me.InventoryItemManufacturerEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.InventoryItemManufacturerEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.InventoryItemManufacturerEditBox, False)
        Me.InventoryItemManufacturerEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.InventoryItemManufacturerEditBox.Size = New System.Drawing.Size(180, 20)
        Me.InventoryItemManufacturerEditBox.TabIndex = 6
        '
        'InventoryItemNameEditBox
        '
        Me.InventoryItemNameEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.InventoryItemNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.InventoryItemNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.InventoryItemNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.InventoryItemNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.InventoryItemNameEditBox, "")
        Me.InventoryItemNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.InventoryItemNameEditBox.Location = New System.Drawing.Point(408, 20)
        Me.InventoryItemNameEditBox.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.InventoryItemNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.InventoryItemNameEditBox, "")
        Me.InventoryItemNameEditBox.Multiline = True
        Me.InventoryItemNameEditBox.Name = "InventoryItemNameEditBox"
        Me.InventoryItemNameEditBox.ReadOnly = True
        Me.InventoryItemNameEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.InventoryItemNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.InventoryItemNameEditBox, False)
        Me.InventoryItemNameEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.InventoryItemNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.InventoryItemNameEditBox.TabIndex = 5
        '
        'InventoryItemUPCNumber
        '
        Me.InventoryItemUPCNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.InventoryItemUPCNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InventoryItemUPCNumber.Location = New System.Drawing.Point(328, 48)
        Me.InventoryItemUPCNumber.Name = "InventoryItemUPCNumber"
        Me.InventoryItemUPCNumber.Size = New System.Drawing.Size(84, 20)
        Me.InventoryItemUPCNumber.TabIndex = 26
        Me.InventoryItemUPCNumber.Text = "Manufacturer:"
        Me.InventoryItemUPCNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InventoryItemNameLabel
        '
        Me.InventoryItemNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.InventoryItemNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InventoryItemNameLabel.Location = New System.Drawing.Point(328, 20)
        Me.InventoryItemNameLabel.Name = "InventoryItemNameLabel"
        Me.InventoryItemNameLabel.Size = New System.Drawing.Size(84, 20)
        Me.InventoryItemNameLabel.TabIndex = 23
        Me.InventoryItemNameLabel.Text = "Description:"
        Me.InventoryItemNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 20)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(855, 3)
        Me.MainErrorSplitter.TabIndex = 4
        Me.MainErrorSplitter.TabStop = False
        '
        'MessageSummary
        '
        Me.MessageSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MessageSummary.Caption = "This form is valid."
        Me.MessageSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.MessageSummary.ErrorImage = CType(resources.GetObject("MessageSummary.ErrorImage"), System.Drawing.Image)
        Me.MessageSummary.InfoImage = CType(resources.GetObject("MessageSummary.InfoImage"), System.Drawing.Image)
        Me.MessageSummary.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MessageSummary.IsCaptionAlwaysVisible = True
        Me.MessageSummary.IsExpandable = True
        Me.MessageSummary.Location = New System.Drawing.Point(0, 0)
        Me.MessageSummary.Name = "MessageSummary"
        Me.MessageSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.MessageSummary.Size = New System.Drawing.Size(855, 20)
        Me.MessageSummary.Splitter = Me.MainErrorSplitter
        Me.MessageSummary.TabIndex = 3
        Me.MessageSummary.TabStop = False
        Me.MessageSummary.VisibilityTimerDelay = 100
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Nothing
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'ComboFocusTimer
        '
        Me.ComboFocusTimer.Interval = 200
        '
        'WorkOrderOutPane
        '
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.AutoScrollMinSize = New System.Drawing.Size(831, 570)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.TopRebar2)
        Me.FirstFocusControl = Me.ItemsMultiColumnCombo
        Me.Name = "WorkOrderOutPane"
        Me.Size = New System.Drawing.Size(855, 584)
        Me.Title = "Work Order Out"
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarWorkOrderOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar2.ResumeLayout(False)
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.AddEditItemPanel.ResumeLayout(False)
        CType(Me.AddEditEntriesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddEditEntriesGroupBox.ResumeLayout(False)
        CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents UiCommandManager1 As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents UiCommandBarWorkOrderOut As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPost As Janus.Windows.UI.CommandBars.UICommand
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
    Friend WithEvents DataGridWorkOrdEntries As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWorkOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintInventory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWorkOrder1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintInventory1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AddEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents RemoveEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents InventoryItemUPCNumber As System.Windows.Forms.Label
    Friend WithEvents InventoryItemNameLabel As System.Windows.Forms.Label
    Friend WithEvents ViewInventoryDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AddEditEntriesGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents AddEditItemPanel As System.Windows.Forms.Panel
    Friend WithEvents InventoryItemNameEditBox As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents InventoryItemManufacturerEditBox As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents ItemsMultiColumnCombo As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents CommandRepackage As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRepackage1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MessageSummary As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents ComboFocusTimer As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ItemCodeRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents ItemNumberRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents CommandCalculator As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UPCNumberRadioButton As Janus.Windows.EditControls.UIRadioButton
End Class
End Namespace
