Partial Public Class MainAppForm
    Inherits TaskForm
    Implements Common.IProgrssBarIndicator

#Region " Form Designer Code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LoadingProgressBar = New Janus.Windows.EditControls.UIProgressBar
        Me.TaskManagerControl = New TaskManager
        Me.BarsPanel = New System.Windows.Forms.Panel
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBarTools = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBarMenu = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandFile1 = New Janus.Windows.UI.CommandBars.UICommand("CommandFile")
        Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand("CommandEdit")
        Me.CommandView1 = New Janus.Windows.UI.CommandBars.UICommand("CommandView")
        Me.CommandReports1 = New Janus.Windows.UI.CommandBars.UICommand("CommandReports")
        Me.CommandTools1 = New Janus.Windows.UI.CommandBars.UICommand("CommandTools")
        Me.CommandWindow1 = New Janus.Windows.UI.CommandBars.UICommand("CommandWindow")
        Me.CommandHelp1 = New Janus.Windows.UI.CommandBars.UICommand("CommandHelp")
        Me.CommandRunWizard1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_RunWizard)
        Me.GeneralActivityImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.CommandFile = New Janus.Windows.UI.CommandBars.UICommand("CommandFile")
        Me.CommandNew1 = New Janus.Windows.UI.CommandBars.UICommand("CommandNew")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandLogout1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Logout)
        Me.CommandChangeOwnerAccount1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_ChangeOwnerAccount)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Exit)
        Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand("CommandEdit")
        Me.CommandCut2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Cut)
        Me.CommandCopy2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Copy)
        Me.CommandPaste2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Paste)
        Me.Separator5 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandUndo2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Undo)
        Me.CommandView = New Janus.Windows.UI.CommandBars.UICommand("CommandView")
        Me.CommandHelp = New Janus.Windows.UI.CommandBars.UICommand("CommandHelp")
        Me.CommandHelpContents1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_HelpContents)
        Me.CommandOnlineSupport1 = New Janus.Windows.UI.CommandBars.UICommand("CommandOnlineSupport")
        Me.Separator4 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandCheckUpdate3 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CheckUpdates)
        Me.CommandAbout1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_About)
        Me.CommandCut = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Cut)
        Me.CommandCopy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Copy)
        Me.CommandPaste = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Paste)
        Me.CommandNew = New Janus.Windows.UI.CommandBars.UICommand("CommandNew")
        Me.CommandNewItem1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_NewItem)
        Me.CommandNewContact1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_NewContact)
        Me.CommandAddWoIn2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddWoIn)
        Me.CommandAddWoOut2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddWoOut)
        Me.CommandAddTo1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CommandAddTo)
        Me.CommandNewWorkOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandNewWorkOrder")
        Me.CommandAddWoIn1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddWoIn)
        Me.CommandAddWoOut1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddWoOut)
        Me.CommandNewItem = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_NewItem)
        Me.CommandNewContact = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_NewContact)
        Me.CommandExport = New Janus.Windows.UI.CommandBars.UICommand("CommandExport")
        Me.CommandImport = New Janus.Windows.UI.CommandBars.UICommand("CommandImport")
        Me.CommandChangeOwnerAccount = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_ChangeOwnerAccount)
        Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand("CommandPrint")
        Me.CommandPrintPreview = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintPreview")
        Me.CommandReports = New Janus.Windows.UI.CommandBars.UICommand("CommandReports")
        Me.CommandInventoryReports1 = New Janus.Windows.UI.CommandBars.UICommand("CommandInventoryReports")
        Me.CommandExit = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Exit)
        Me.CommandHelpContents = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_HelpContents)
        Me.CommandOnlineSupport = New Janus.Windows.UI.CommandBars.UICommand("CommandOnlineSupport")
        Me.CommandAbout = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_About)
        Me.CommandInventoryReports = New Janus.Windows.UI.CommandBars.UICommand("CommandInventoryReports")
        Me.CommandByManufacturer1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_ByManufacturer)
        Me.CommandByItem1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_ByItem)
        Me.CommandByManufacturer = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_ByManufacturer)
        Me.CommandByItem = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_ByItem)
        Me.CommandLogout = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Logout)
        Me.CommandUndo = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Undo)
        Me.CommandAddWoIn = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddWoIn)
        Me.CommandAddWoOut = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddWoOut)
        Me.CommandWindow = New Janus.Windows.UI.CommandBars.UICommand("CommandWindow")
        Me.CommandCloseAllWindows1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CloseAllWindows)
        Me.CommandCloseAllWindows = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CloseAllWindows)
        Me.CommandAddTo = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CommandAddTo)
        Me.CommandRunWizard = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_RunWizard)
        Me.CommandTools = New Janus.Windows.UI.CommandBars.UICommand("CommandTools")
        Me.CommandCounterManagement2 = New Janus.Windows.UI.CommandBars.UICommand("CommandCounterManagement")
        Me.CommandCurrencyManagement2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CurrencyManagement)
        Me.CommandWindowsCalculator2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_WindowsCalculator)
        Me.CommandCounterManagement = New Janus.Windows.UI.CommandBars.UICommand("CommandCounterManagement")
        Me.CommandAdministrationCounters1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AdministrationCounters)
        Me.CommandGeneralCounters1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GeneralCounters)
        Me.CommandAccountCounters1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AccountCounters)
        Me.CommandAdministrationCounters = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AdministrationCounters)
        Me.CommandGeneralCounters = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GeneralCounters)
        Me.CommandAccountCounters = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AccountCounters)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandCurrencyManagement = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CurrencyManagement)
        Me.CommandWindowsCalculator = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_WindowsCalculator)
        Me.CommandCheckUpdate = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CheckUpdates)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandCut1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Cut)
        Me.CommandCopy1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Copy)
        Me.CommandPaste1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Paste)
        Me.Separator6 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandUndo1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Undo)
        Me.TopRebar174 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar174 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar174 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar173 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar173 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar173 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar172 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar172 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar172 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar171 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar171 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar171 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar170 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar170 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar170 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar169 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar169 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar169 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar168 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar168 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar168 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar167 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar167 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar167 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar166 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar166 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar166 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar165 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar165 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar165 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar164 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar164 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar164 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar163 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar163 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar163 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar162 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar162 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar162 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar161 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar161 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar161 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar160 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar160 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar160 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar159 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar159 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar159 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar158 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar158 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar158 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar157 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar157 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar157 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar156 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar156 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar156 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar155 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar155 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar155 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar154 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar154 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar154 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar153 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar153 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar153 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar152 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar152 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar152 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar151 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar151 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar151 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar150 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar150 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar150 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar149 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar149 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar149 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar148 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar148 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar148 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar147 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar147 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar147 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar146 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar146 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar146 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar145 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar145 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar145 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar144 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar144 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar144 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar143 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar143 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar143 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar142 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar142 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar141 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar141 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar141 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar140 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar140 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar140 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar139 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar139 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar139 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar138 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar138 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar138 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar137 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar137 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar137 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar136 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar136 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar136 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar135 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar135 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar135 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar134 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar134 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar134 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar133 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar133 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar133 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar132 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar132 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar132 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar131 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar131 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar131 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar130 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar130 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar129 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar129 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar129 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar128 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar128 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar128 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar127 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar127 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar127 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar126 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar126 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar126 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar125 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar125 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar125 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar124 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar124 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar124 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar123 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar123 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar123 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar122 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar122 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar122 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar121 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar121 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar121 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar120 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar120 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar120 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar119 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar119 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar119 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar118 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar118 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar118 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar117 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar117 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar117 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar116 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar116 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar116 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar115 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar115 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar115 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar114 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar114 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar114 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar113 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar113 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar113 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar112 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar112 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar112 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar111 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar111 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar111 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar110 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar110 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar110 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar109 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar109 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar109 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar108 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar108 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar108 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar107 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar107 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar107 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar106 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar106 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar106 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar105 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar105 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar105 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar104 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar104 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar104 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar103 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar103 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar103 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar102 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar102 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar102 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar101 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar101 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar101 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar100 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar100 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar100 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar99 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar99 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar99 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar98 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar98 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar98 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar97 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar97 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar97 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar96 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar96 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar96 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar95 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar95 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar95 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar94 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar94 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar94 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar93 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar93 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar93 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar92 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar92 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar92 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar91 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar91 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar91 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar90 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar90 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar90 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar89 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar89 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar89 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar88 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar88 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar88 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar87 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar87 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar87 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar86 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar86 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar86 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar85 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar85 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar85 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar84 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar84 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar84 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar83 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar83 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar83 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar82 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar82 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar82 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar81 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar81 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar81 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar80 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar80 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar80 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar79 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar79 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar79 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar78 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar78 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar78 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar77 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar77 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar77 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar76 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar76 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar76 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar75 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar75 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar75 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar74 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar74 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar74 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar73 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar73 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar73 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar72 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar72 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar72 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar71 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar71 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar71 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar70 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar70 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar70 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar69 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar69 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar69 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar68 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar68 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar68 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar67 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar67 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar67 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar66 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar66 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar66 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar65 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar65 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar65 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar64 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar64 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar64 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar63 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar63 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar63 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar62 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar62 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar62 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar61 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar61 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar61 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar60 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar60 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar60 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar59 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar59 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar59 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar58 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar58 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar58 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar57 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar57 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar57 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar56 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar56 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar56 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar55 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar55 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar55 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar54 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar54 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar54 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar53 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar53 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar53 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar52 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar52 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar52 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar51 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar51 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar51 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar50 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar50 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar50 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar49 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar49 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar49 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar48 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar48 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar48 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar47 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar47 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar47 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar46 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar46 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar46 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar45 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar45 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar45 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar44 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar44 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainStatusBar = New Janus.Windows.UI.StatusBar.UIStatusBar
        Me.PanelsContainerPanel = New System.Windows.Forms.Panel
        Me.ClosePaneButton = New Janus.Windows.EditControls.UIButton
        Me.ContentUPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.ContentUPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.MainExplorerPane = New Obtavo.Windows.Forms.Panes.ExplorerPane
        Me.TasksManagerUPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.TasksManagerUPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.NavigatorUPanel = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.AdministrativeUtilUPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.AdministrativeUtilUPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.AdminTreeView = New Obtavo.Windows.Forms.TreeView(Me.components)
        Me.OwnerActivityUPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.OwnerActivityUPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.OwnerActivityTreeView = New Obtavo.Windows.Forms.TreeView(Me.components)
        Me.GeneralActivityUIPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.GeneralActivityUIPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.GeneralActivityTreeView = New Obtavo.Windows.Forms.TreeView(Me.components)
        Me.MainPanelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.TimeDisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBarTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CommandCounterManagement1 = New Janus.Windows.UI.CommandBars.UICommand("CommandCounterManagement")
        Me.CommandCurrencyManagement1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CurrencyManagement)
        Me.CommandWindowsCalculator1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_WindowsCalculator)
        Me.CommandCheckUpdate1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CheckUpdates)
        Me.CommandCheckUpdate2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_CheckUpdates)
        Me.BarsPanel.SuspendLayout()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.UiCommandBarTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar174, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar174, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar174, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar173, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar173, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar173, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar172, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar172, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar172, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar171, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar171, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar171, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar170, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar170, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar170, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar169, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar169, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar169, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar168, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar168, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar168, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar167, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar167, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar167, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar166, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar166, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar166, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar165, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar165, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar165, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar164, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar164, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar164, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar163, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar163, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar163, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar162, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar162, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar162, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar161, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar161, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar161, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar160, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar160, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar160, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar159, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar159, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar159, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar158, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar158, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar158, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar157, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar157, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar157, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar156, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar156, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar156, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar155, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar155, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar155, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar154, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar154, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar154, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar153, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar153, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar153, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar152, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar152, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar152, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar151, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar151, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar151, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar149, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar149, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar149, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar148, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar148, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar148, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar147, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar147, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar147, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar146, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar146, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar146, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar145, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar145, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar145, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar144, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar144, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar144, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar143, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar143, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar143, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar142, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar142, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar141, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar141, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar141, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar140, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar140, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar140, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar139, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar139, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar139, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar138, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar138, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar138, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar137, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar137, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar137, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar136, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar136, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar136, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar135, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar135, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar135, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar134, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar134, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar134, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar130, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar130, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar129, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar129, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar129, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar120, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
    End Sub

#End Region

End Class
