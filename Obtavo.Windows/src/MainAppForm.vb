' Declares the fixed keys, working state and docked controls of MainAppForm, a TaskForm that also
' implements IProgrssBarIndicator. The string constants are command, preload, status-panel and
' settings keys. Several command constants hold exactly the name of a UICommand field declared
' here, for example "CommandCopy" and CommandCopy. The Friend WithEvents fields hold the Janus
' command bars, rebars, dock panels, trees, status bar, progress bar and timer. Their events reach
' methods bound with Handles clauses, and assigning a new object to such a field moves those
' bindings to it. The private pane, tree and entity fields hold the form's current selection, and
' each starts as Nothing.
#Region " Imports "

Imports System.ComponentModel
Imports System.Threading
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes
Imports Janus.Windows.UI
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars

#End Region

Partial Public Class MainAppForm
    Inherits TaskForm
    Implements IProgrssBarIndicator

#Region " Constants "

    ''' <summary>
    ''' Command keys. Each value is "Command" followed by the text after the COMMAND_ prefix, for
    ''' example COMMAND_Logout is "CommandLogout", and no two values in this group are the same.
    ''' </summary>
    Private Const COMMAND_ChangeOwnerAccount As String = "CommandChangeOwnerAccount"
    Private Const COMMAND_Logout As String = "CommandLogout"
    Private Const COMMAND_Exit As String = "CommandExit"
    ''' <summary>
    ''' COMMAND_Close and COMMAND_Exit are separate keys. The fields CommandClose, CommandClose1 and
    ''' CommandExit1 declared further down carry the same base names.
    ''' </summary>
    Private Const COMMAND_Close As String = "CommandClose"
    Private Const COMMAND_About As String = "CommandAbout"
    Private Const COMMAND_HelpContents As String = "CommandHelpContents"

    ''' <summary>
    ''' The values "CommandCopy", "CommandCut" and "CommandPaste" equal the names of the unnumbered
    ''' CommandCopy, CommandCut and CommandPaste fields. The numbered fields add a digit to the same
    ''' base name.
    ''' </summary>
    Private Const COMMAND_Copy As String = "CommandCopy"
    Private Const COMMAND_Cut As String = "CommandCut"
    Private Const COMMAND_Paste As String = "CommandPaste"
    ''' <summary>
    ''' Unlike copy, cut and paste, the undo key has only a numbered field, CommandUndo1.
    ''' </summary>
    Private Const COMMAND_Undo As String = "CommandUndo"

    ' New commands
    Private Const COMMAND_AddWoIn As String = "CommandAddWoIn"
    ''' <summary>
    ''' The only fields for these two keys carry the suffix 2 (CommandAddWoIn2, CommandAddWoOut2),
    ''' so the constant's text is the base name without that suffix.
    ''' </summary>
    Private Const COMMAND_AddWoOut As String = "CommandAddWoOut"

    ' Add To commands 
    Private Const COMMAND_CommandAddTo As String = "CommandAddTo"

    ''' <summary>
    ''' The prefix rule holds here too: "CommandNewItem" is "Command" plus "NewItem", and
    ''' "CommandNewContact" is "Command" plus "NewContact".
    ''' </summary>
    Private Const COMMAND_NewItem As String = "CommandNewItem"
    Private Const COMMAND_NewContact As String = "CommandNewContact"

    ' New Inventory reports commands
    Private Const COMMAND_ByManufacturer As String = "CommandByManufacturer"
    ''' <summary>
    ''' Neither value names a report group ("CommandByItem", "CommandByManufacturer"), so both must
    ''' stay distinct from every other command key in the class.
    ''' </summary>
    Private Const COMMAND_ByItem As String = "CommandByItem"

    ' Window commands
    Private Const COMMAND_CloseAllWindows As String = "CommandCloseAllWindows"
    ' Wizards commands 
    Private Const COMMAND_RunWizard As String = "CommandRunWizard"

    ''' <summary>
    ''' The value is the singular "CommandCheckUpdate" even though the constant's name is plural. It
    ''' matches the CommandCheckUpdate field and its copies 1 to 3, so go by the value, not the
    ''' constant's name.
    ''' </summary>
    Private Const COMMAND_CheckUpdates As String = "CommandCheckUpdate"

    ''' <summary>
    ''' The two parts go on either side of a name. With "Main" in between, the result is "6.
    ''' Login to the Main Account". The trailing space in the first part and the leading space
    ''' in the second part supply the gaps, so trimming either one runs the words together. The
    ''' "6. " prefix is part of the text, so any match against the whole caption must include
    ''' it.
    ''' </summary>
    Private Const LOGIN_ITEM_FIRSTPART_Text As String = "6. Login to the "
    Private Const LOGIN_ITEM_SECONDPART_Text As String = " Account"

    ''' <summary>
    ''' Each of the three counter keys equals the name of an unnumbered field declared below:
    ''' CommandAdministrationCounters, CommandGeneralCounters and CommandAccountCounters. Each of
    ''' those fields also has a copy with suffix 1.
    ''' </summary>
    Private Const COMMAND_AdministrationCounters As String = "CommandAdministrationCounters"
    Private Const COMMAND_GeneralCounters As String = "CommandGeneralCounters"
    Private Const COMMAND_AccountCounters As String = "CommandAccountCounters"

    ''' <summary>
    ''' Matches the CommandCurrencyManagement field, which has numbered copies 1 and 2.
    ''' </summary>
    Private Const COMMAND_CurrencyManagement As String = "CommandCurrencyManagement"

    ''' <summary>
    ''' Matches the CommandWindowsCalculator field and its numbered copies 1 and 2.
    ''' </summary>
    Private Const COMMAND_WindowsCalculator As String = "CommandWindowsCalculator"

    ''' <summary>
    ''' The value begins with a backslash, so it makes a full path only when appended to a folder
    ''' path that has no trailing separator. That gives the folder, one backslash and the .chm file
    ''' name.
    ''' </summary>
    Private Const PATH_HelpFile As String = "\WMSmart.chm"

    ''' <summary>
    ''' Preload names. Each value repeats the text after PRELOAD_, for example
    ''' PRELOAD_UnPostedWorkOrders is "UnPostedWorkOrders" with its capital P, so a case-sensitive
    ''' comparison needs that exact spelling.
    ''' </summary>
    Private Const PRELOAD_Items As String = "Items"
    Private Const PRELOAD_Contacts As String = "Contacts"
    Private Const PRELOAD_PostedWorkOrders As String = "PostedWorkOrders"
    Private Const PRELOAD_UnPostedWorkOrders As String = "UnPostedWorkOrders"
    Private Const PRELOAD_UnPostedTransferOrders As String = "UnPostedTransferOrders"
    Private Const PRELOAD_PostedTransferOrders As String = "PostedTransferOrders"
    ''' <summary>
    ''' Work orders and transfer orders each have a posted and an unposted name, while repackage
    ''' orders and active inventory have one name each.
    ''' </summary>
    Private Const PRELOAD_RepackageOrders As String = "RepackageOrders"
    Private Const PRELOAD_ActiveInventory As String = "ActiveInventory"

    ''' <summary>
    ''' Status panel keys. All four end in "Panel" and are distinct, so each can pick out a single
    ''' panel by key.
    ''' </summary>
    Private Const STATUS_UserData As String = "UserDataPanel"
    Private Const STATUS_Time As String = "TimePanel"
    Private Const STATUS_Ready As String = "ReadyPanel"
    Private Const STATUS_ProgressBar As String = "ProgressBarPanel"

    ' Counters 

    Friend WithEvents CommandTools As Janus.Windows.UI.CommandBars.UICommand

    ''' <summary>
    ''' A numbered field such as CommandTools1 shares its base name with an unnumbered one but is a
    ''' separate UICommand object. Each object can therefore be bound to its own Handles clauses.
    ''' </summary>
    Friend WithEvents CommandTools1 As Janus.Windows.UI.CommandBars.UICommand

    ''' <summary>
    ''' CommandCounterManagement has copies 1 and 2, but no COMMAND_ constant in this class has
    ''' "CommandCounterManagement" as its value.
    ''' </summary>
    Friend WithEvents CommandCounterManagement As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandAdministrationCounters As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandGeneralCounters As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandAccountCounters As Janus.Windows.UI.CommandBars.UICommand

    ''' <summary>
    ''' These are the suffix-1 copies of the three counter commands. A method bound with Handles to
    ''' CommandGeneralCounters alone does not receive events raised by CommandGeneralCounters1,
    ''' because they are different objects.
    ''' </summary>
    Friend WithEvents CommandAdministrationCounters1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandGeneralCounters1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandAccountCounters1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandCounterManagement1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandCounterManagement2 As Janus.Windows.UI.CommandBars.UICommand

    Private Const SysTrayToolTipMessage As String = "WMSmart finished loading..."

    ''' <summary>
    ''' The scope codes are 1, 2 and 3; Admin_SCOPE is declared apart, at the end of this region. A
    ''' new scope needs a value other than these three so that the codes stay distinct.
    ''' </summary>
    Private Const Global_SCOPE As Integer = 1
    Private Const Owner_SCOPE As Integer = 2

    ''' <summary>
    ''' These constants are the names of SMTP settings, not the settings' values. "SmtpUserName" has
    ''' a capital N that the constant name SMTP_Username lacks, so a case-sensitive lookup must use
    ''' the string exactly as written.
    ''' </summary>
    Private Const SMTP_Host As String = "SmtpServer"
    Private Const SMTP_Password As String = "SmtpPassword"
    Private Const SMTP_Username As String = "SmtpUserName"
    Private Const SMTP_FromAddress As String = "SmtpFromAddress"

    ''' <summary>
    ''' The separator is typed UICommand like the commands around it, so its name must not clash
    ''' with any command field.
    ''' </summary>
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand

    ''' <summary>
    ''' Close and exit each have a suffix-1 copy, but only close also has an unnumbered field,
    ''' CommandClose, declared just below.
    ''' </summary>
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandCurrencyManagement As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandCurrencyManagement1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandCurrencyManagement2 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandWindowsCalculator As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandWindowsCalculator1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandWindowsCalculator2 As Janus.Windows.UI.CommandBars.UICommand

    ''' <summary>
    ''' CommandCheckUpdate is the only command declared here with three numbered copies, 1 to 3.
    ''' Each copy is a separate WithEvents object.
    ''' </summary>
    Friend WithEvents CommandCheckUpdate As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandCheckUpdate1 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandCheckUpdate2 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents CommandCheckUpdate3 As Janus.Windows.UI.CommandBars.UICommand
    ''' <summary>
    ''' The third scope code takes the next free value, 3, after Global_SCOPE and Owner_SCOPE.
    ''' </summary>
    Private Const Admin_SCOPE As Integer = 3

#End Region

#Region " Variables "

    ''' <summary>
    ''' All of these are reference types, so each is Nothing until first assigned, and any code that
    ''' reads them must allow for Nothing.
    ''' </summary>
    Private _CurrentPane As GenericPane
    ''' <summary>
    ''' The entity types are written with the full Obtavo.BusinessLogic namespace because that
    ''' namespace is not among this file's Imports.
    ''' </summary>
    Private _CurrentWorkOrder As Obtavo.BusinessLogic.WorkOrderEntity
    Private _Owner As Obtavo.BusinessLogic.OwnerEntity
    Private _Item As Obtavo.BusinessLogic.ItemEntity
    Private _Contact As Obtavo.BusinessLogic.ContactEntity
    Private _ReportTypeEntity As Obtavo.BusinessLogic.ReportTypeEntity
    ''' <summary>
    ''' This field has the same type as GeneralActivityTreeView, OwnerActivityTreeView and
    ''' AdminTreeView, so it can refer to any one of those three trees.
    ''' </summary>
    Private _CurrentTree As Obtavo.Windows.Forms.TreeView
    Private _HelpProviderForm As HelpProvider

#End Region

    ''' <summary>
    ''' Holds the form's components container. It is Nothing until assigned, so any code that walks
    ''' or disposes it must check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TaskManagerControl As Obtavo.Windows.TaskManager

    ''' <summary>
    ''' These are plain WinForms panels, unlike the Janus dock panels that follow them.
    ''' </summary>
    Friend WithEvents BarsPanel As System.Windows.Forms.Panel
    Friend WithEvents PanelsContainerPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' In the Janus dock model a UIPanelGroup holds UIPanels, and each UIPanel shows its content
    ''' through a UIPanelInnerContainer. Child controls therefore go into the ...Container fields,
    ''' not into the panels themselves.
    ''' </summary>
    Friend WithEvents NavigatorUPanel As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents OwnerActivityUPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents ContentUPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents ContentUPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents TasksManagerUPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents AdministrativeUtilUPanel As Janus.Windows.UI.Dock.UIPanel

    Friend WithEvents AdministrativeUtilUPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    ''' <summary>
    ''' All three navigation trees use Obtavo.Windows.Forms.TreeView, not the WinForms TreeView.
    ''' </summary>
    Friend WithEvents GeneralActivityTreeView As Obtavo.Windows.Forms.TreeView
    Friend WithEvents OwnerActivityTreeView As Obtavo.Windows.Forms.TreeView
    Friend WithEvents GeneralActivityImageList As System.Windows.Forms.ImageList
    Friend WithEvents TasksManagerUPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents AdminTreeView As Obtavo.Windows.Forms.TreeView
    ''' <summary>
    ''' The STATUS_ constants hold panel key strings, and they take effect only where they equal the
    ''' keys of panels in this bar.
    ''' </summary>
    Friend WithEvents MainStatusBar As Janus.Windows.UI.StatusBar.UIStatusBar
    ''' <summary>
    ''' This field is typed ExplorerPane while _CurrentPane is typed GenericPane, so _CurrentPane
    ''' can hold this pane only if ExplorerPane derives from GenericPane.
    ''' </summary>
    Friend WithEvents MainExplorerPane As Obtavo.Windows.Forms.Panes.ExplorerPane
    Friend WithEvents GeneralActivityUIPanel As Janus.Windows.UI.Dock.UIPanel

    ' User Left Panel to Navigate
    Friend WithEvents GeneralActivityUIPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer

    ''' <summary>
    ''' Rebars are grouped in numbered sets named by edge: Top, Left and Right. Only set 1 also has
    ''' a Bottom rebar.
    ''' </summary>
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' UiCommandBarMenu and UiCommandBarTools are the only UICommandBar fields. The commands placed
    ''' in them appear here as separate numbered objects.
    ''' </summary>
    Friend WithEvents UiCommandBarMenu As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandFile As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandView As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandHelp As Janus.Windows.UI.CommandBars.UICommand
    ''' <summary>
    ''' These are the numbered copies of the menu headings. CommandFile and CommandFile1 are
    ''' separate objects, so a handler must name the one whose events it needs.
    ''' </summary>
    Friend WithEvents CommandFile1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandView1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandHelp1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBarTools As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandCut As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCopy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPaste As Janus.Windows.UI.CommandBars.UICommand
    ''' <summary>
    ''' After set 2 the rebar names jump to set 84, and later from 103 to 126. The set numbers are
    ''' labels, not counts, so code must not build these names by incrementing a counter.
    ''' </summary>
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar84 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar84 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' Only the suffix-2 objects of the AddWo commands are fields. They match the COMMAND_AddWoIn
    ''' and COMMAND_AddWoOut keys by base name.
    ''' </summary>
    Friend WithEvents CommandAddWoIn2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddWoOut2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator5 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCut1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCopy1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPaste1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandUndo1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator6 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar85 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar85 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar85 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar86 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar86 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar86 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar87 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar87 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar87 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar88 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar88 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar88 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar89 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar89 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar89 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar90 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar90 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar90 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar91 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar91 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar91 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar92 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar92 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar92 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar93 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar93 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar93 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar94 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar94 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar94 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' CommandWindow and CommandCloseAllWindows each have one numbered copy, and
    ''' COMMAND_CloseAllWindows holds the close-all command's exact name.
    ''' </summary>
    Friend WithEvents CommandWindow As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCloseAllWindows As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCloseAllWindows1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandWindow1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar95 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar95 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar95 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar96 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar96 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar96 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar97 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar97 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar97 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar98 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar98 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar98 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar99 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar99 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar99 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' This field pairs with COMMAND_CommandAddTo. That constant's name repeats "Command", but its
    ''' value is just "CommandAddTo".
    ''' </summary>
    Friend WithEvents CommandAddTo As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddTo1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar100 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar100 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar100 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar101 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar101 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar101 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar102 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar102 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar102 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar103 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar103 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar126 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar127 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar127 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar127 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar128 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar128 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar128 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar129 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar129 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar129 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar130 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar130 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar130 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar131 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar131 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar131 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar132 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar132 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar132 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar133 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar133 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar133 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar134 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar134 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar134 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar135 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar135 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar135 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar136 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar136 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar136 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar137 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar137 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar137 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar138 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar138 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar138 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' The timer type is written in full because the System.Threading import brings in another
    ''' Timer. System.Windows.Forms.Timer raises Tick on the UI thread, whereas a
    ''' System.Threading.Timer callback runs on a pool thread, where controls such as
    ''' LoadingProgressBar must not be touched.
    ''' </summary>
    Friend WithEvents ProgressBarTimer As System.Windows.Forms.Timer
    Friend WithEvents TopRebar139 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar139 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar139 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar140 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar140 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar140 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar141 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar141 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar141 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar142 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar142 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar142 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar143 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar143 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar143 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar144 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar144 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar144 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar145 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar145 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar145 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar146 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar146 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar146 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar147 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar147 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar147 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar148 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar148 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar148 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' The Janus EditControls namespace is not imported, hence the full type name. The field sits
    ''' among the rebars only because of declaration order.
    ''' </summary>
    Friend WithEvents LoadingProgressBar As Janus.Windows.EditControls.UIProgressBar
    Friend WithEvents TopRebar149 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar149 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar149 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar150 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar150 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar150 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar151 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar151 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar151 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar152 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar152 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar152 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar153 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar153 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar153 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar154 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar154 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar154 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar155 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar155 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar155 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar156 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar156 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar156 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar157 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar157 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar157 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar158 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar158 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar158 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar159 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar159 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar159 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar160 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar160 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar160 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar161 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar161 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar161 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar162 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar162 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar162 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar163 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar163 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar163 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar164 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar164 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar164 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar165 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar165 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar165 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar166 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar166 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar166 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar167 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar167 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar167 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar168 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar168 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar168 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar169 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar169 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar169 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar170 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar170 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar170 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar171 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar171 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar171 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar172 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar172 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar172 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' The highest rebar set number is 173. A new rebar needs a name not used above, since field
    ''' names must be unique within the class.
    ''' </summary>
    Friend WithEvents TopRebar173 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar173 As Janus.Windows.UI.CommandBars.UIRebar
End Class
