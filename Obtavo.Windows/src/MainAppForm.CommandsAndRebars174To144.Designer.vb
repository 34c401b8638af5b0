#Region " Imports "

Imports Obtavo.Common.FormUtil
Imports Obtavo.Common.CheckUtil
Imports Obtavo.Common.TextUtil
Imports Obtavo.Common.DateUtil
Imports Obtavo.Common.Constants
Imports Obtavo.Common.SystemInfo
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.WinControls.ButtonClick
Imports Obtavo.WinControls.ComboBox
Imports Obtavo.WinControls.Grid
Imports Obtavo.WinControls.MenuItem
Imports Obtavo.WinControls.TextBox
Imports Obtavo.WinControls.Image
Imports Obtavo.BusinessLogic
Imports Obtavo.DataAccess

Imports System.Reflection.Assembly
Imports System.Drawing.Bitmap
Imports System.Drawing.Brushes
Imports System.Drawing.Color
Imports System.Drawing.Drawing2d.Matrix
Imports System.Drawing.Font
Imports System.Drawing.SystemColors
Imports System.IO.Directory
Imports System.IntPtr
Imports System.Net.HttpWebRequest
Imports System.Threading.Thread
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.FormBorderStyle
Imports System.Windows.Forms.toolBarButtonStyle
Imports System.Windows.Forms.TreeNode
Imports System.Windows.Forms.TreeView
Imports System.Windows.Forms.treeViewImageIndex
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.ExplorerBar
Imports System.Runtime.InteropServices
#End Region

Partial Public Class MainAppForm

    Inherits TaskForm
    Implements Obtavo.Common.IProgrssBarIndicator

#Region "Windows Forms Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'CommandAdministrationCounters
        '
        Me.CommandAdministrationCounters.Key = COMMAND_AdministrationCounters
        Me.CommandAdministrationCounters.Name = COMMAND_AdministrationCounters
        Me.CommandAdministrationCounters.Text = "A&dministration Counters"
        '
        'CommandGeneralCounters
        '
        Me.CommandGeneralCounters.Key = COMMAND_GeneralCounters
        Me.CommandGeneralCounters.Name = COMMAND_GeneralCounters
        Me.CommandGeneralCounters.Text = "&General Counters"
        '
        'CommandAccountCounters
        '
        Me.CommandAccountCounters.Key = COMMAND_AccountCounters
        Me.CommandAccountCounters.Name = COMMAND_AccountCounters
        Me.CommandAccountCounters.Text = "&Account Counters"
        '
        'CommandClose
        '
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "&Close"
        '
        'CommandCurrencyManagement
        '
        Me.CommandCurrencyManagement.Key = COMMAND_CurrencyManagement
        Me.CommandCurrencyManagement.Name = COMMAND_CurrencyManagement
        Me.CommandCurrencyManagement.Text = "Currency Management"
        '
        'CommandWindowsCalculator
        '
        Me.CommandWindowsCalculator.Key = COMMAND_WindowsCalculator
        Me.CommandWindowsCalculator.Name = COMMAND_WindowsCalculator
        Me.CommandWindowsCalculator.Text = "&Windows Calculator"
        '
        'CommandCheckUpdate
        '
        Me.CommandCheckUpdate.Key = COMMAND_CheckUpdates
        Me.CommandCheckUpdate.Name = COMMAND_CheckUpdates
        Me.CommandCheckUpdate.Text = "Check for Updates"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 50)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(1028, 50)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar1.TabIndex = 2
        '
        'CommandCut1
        '
        Me.CommandCut1.Key = COMMAND_Cut
        Me.CommandCut1.Name = "CommandCut1"
        Me.CommandCut1.Text = "Cut"
        '
        'CommandCopy1
        '
        Me.CommandCopy1.Key = COMMAND_Copy
        Me.CommandCopy1.Name = "CommandCopy1"
        Me.CommandCopy1.Text = "Copy"
        '
        'CommandPaste1
        '
        Me.CommandPaste1.Key = COMMAND_Paste
        Me.CommandPaste1.Name = "CommandPaste1"
        Me.CommandPaste1.Text = "Paste"
        '
        'Separator6
        '
        Me.Separator6.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator6.Key = "Separator"
        Me.Separator6.Name = "Separator6"
        '
        'CommandUndo1
        '
        Me.CommandUndo1.Key = COMMAND_Undo
        Me.CommandUndo1.Name = "CommandUndo1"
        Me.CommandUndo1.Text = "Undo"
        '
        'TopRebar174
        '
        Me.TopRebar174.CommandManager = Me.MainCommandManager
        Me.TopRebar174.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar174.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar174.Name = "TopRebar174"
        Me.TopRebar174.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar174.TabIndex = 0
        '
        'LeftRebar174
        '
        Me.LeftRebar174.CommandManager = Me.MainCommandManager
        Me.LeftRebar174.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar174.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar174.Name = "LeftRebar174"
        Me.LeftRebar174.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar174.TabIndex = 0
        '
        'RightRebar174
        '
        Me.RightRebar174.CommandManager = Me.MainCommandManager
        Me.RightRebar174.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar174.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar174.Name = "RightRebar174"
        Me.RightRebar174.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar174.TabIndex = 0
        '
        'TopRebar173
        '
        Me.TopRebar173.CommandManager = Me.MainCommandManager
        Me.TopRebar173.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar173.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar173.Name = "TopRebar173"
        Me.TopRebar173.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar173.TabIndex = 0
        '
        'LeftRebar173
        '
        Me.LeftRebar173.CommandManager = Me.MainCommandManager
        Me.LeftRebar173.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar173.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar173.Name = "LeftRebar173"
        Me.LeftRebar173.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar173.TabIndex = 0
        '
        'RightRebar173
        '
        Me.RightRebar173.CommandManager = Me.MainCommandManager
        Me.RightRebar173.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar173.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar173.Name = "RightRebar173"
        Me.RightRebar173.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar173.TabIndex = 0
        '
        'TopRebar172
        '
        Me.TopRebar172.CommandManager = Me.MainCommandManager
        Me.TopRebar172.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar172.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar172.Name = "TopRebar172"
        Me.TopRebar172.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar172.TabIndex = 0
        '
        'LeftRebar172
        '
        Me.LeftRebar172.CommandManager = Me.MainCommandManager
        Me.LeftRebar172.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar172.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar172.Name = "LeftRebar172"
        Me.LeftRebar172.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar172.TabIndex = 0
        '
        'RightRebar172
        '
        Me.RightRebar172.CommandManager = Me.MainCommandManager
        Me.RightRebar172.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar172.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar172.Name = "RightRebar172"
        Me.RightRebar172.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar172.TabIndex = 0
        '
        'TopRebar171
        '
        Me.TopRebar171.CommandManager = Me.MainCommandManager
        Me.TopRebar171.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar171.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar171.Name = "TopRebar171"
        Me.TopRebar171.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar171.TabIndex = 0
        '
        'LeftRebar171
        '
        Me.LeftRebar171.CommandManager = Me.MainCommandManager
        Me.LeftRebar171.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar171.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar171.Name = "LeftRebar171"
        Me.LeftRebar171.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar171.TabIndex = 0
        '
        'RightRebar171
        '
        Me.RightRebar171.CommandManager = Me.MainCommandManager
        Me.RightRebar171.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar171.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar171.Name = "RightRebar171"
        Me.RightRebar171.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar171.TabIndex = 0
        '
        'TopRebar170
        '
        Me.TopRebar170.CommandManager = Me.MainCommandManager
        Me.TopRebar170.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar170.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar170.Name = "TopRebar170"
        Me.TopRebar170.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar170.TabIndex = 0
        '
        'LeftRebar170
        '
        Me.LeftRebar170.CommandManager = Me.MainCommandManager
        Me.LeftRebar170.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar170.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar170.Name = "LeftRebar170"
        Me.LeftRebar170.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar170.TabIndex = 0
        '
        'RightRebar170
        '
        Me.RightRebar170.CommandManager = Me.MainCommandManager
        Me.RightRebar170.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar170.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar170.Name = "RightRebar170"
        Me.RightRebar170.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar170.TabIndex = 0
        '
        'TopRebar169
        '
        Me.TopRebar169.CommandManager = Me.MainCommandManager
        Me.TopRebar169.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar169.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar169.Name = "TopRebar169"
        Me.TopRebar169.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar169.TabIndex = 0
        '
        'LeftRebar169
        '
        Me.LeftRebar169.CommandManager = Me.MainCommandManager
        Me.LeftRebar169.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar169.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar169.Name = "LeftRebar169"
        Me.LeftRebar169.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar169.TabIndex = 0
        '
        'RightRebar169
        '
        Me.RightRebar169.CommandManager = Me.MainCommandManager
        Me.RightRebar169.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar169.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar169.Name = "RightRebar169"
        Me.RightRebar169.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar169.TabIndex = 0
        '
        'TopRebar168
        '
        Me.TopRebar168.CommandManager = Me.MainCommandManager
        Me.TopRebar168.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar168.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar168.Name = "TopRebar168"
        Me.TopRebar168.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar168.TabIndex = 0
        '
        'LeftRebar168
        '
        Me.LeftRebar168.CommandManager = Me.MainCommandManager
        Me.LeftRebar168.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar168.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar168.Name = "LeftRebar168"
        Me.LeftRebar168.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar168.TabIndex = 0
        '
        'RightRebar168
        '
        Me.RightRebar168.CommandManager = Me.MainCommandManager
        Me.RightRebar168.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar168.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar168.Name = "RightRebar168"
        Me.RightRebar168.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar168.TabIndex = 0
        '
        'TopRebar167
        '
        Me.TopRebar167.CommandManager = Me.MainCommandManager
        Me.TopRebar167.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar167.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar167.Name = "TopRebar167"
        Me.TopRebar167.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar167.TabIndex = 0
        '
        'LeftRebar167
        '
        Me.LeftRebar167.CommandManager = Me.MainCommandManager
        Me.LeftRebar167.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar167.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar167.Name = "LeftRebar167"
        Me.LeftRebar167.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar167.TabIndex = 0
        '
        'RightRebar167
        '
        Me.RightRebar167.CommandManager = Me.MainCommandManager
        Me.RightRebar167.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar167.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar167.Name = "RightRebar167"
        Me.RightRebar167.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar167.TabIndex = 0
        '
        'TopRebar166
        '
        Me.TopRebar166.CommandManager = Me.MainCommandManager
        Me.TopRebar166.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar166.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar166.Name = "TopRebar166"
        Me.TopRebar166.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar166.TabIndex = 0
        '
        'LeftRebar166
        '
        Me.LeftRebar166.CommandManager = Me.MainCommandManager
        Me.LeftRebar166.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar166.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar166.Name = "LeftRebar166"
        Me.LeftRebar166.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar166.TabIndex = 0
        '
        'RightRebar166
        '
        Me.RightRebar166.CommandManager = Me.MainCommandManager
        Me.RightRebar166.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar166.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar166.Name = "RightRebar166"
        Me.RightRebar166.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar166.TabIndex = 0
        '
        'TopRebar165
        '
        Me.TopRebar165.CommandManager = Me.MainCommandManager
        Me.TopRebar165.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar165.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar165.Name = "TopRebar165"
        Me.TopRebar165.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar165.TabIndex = 0
        '
        'LeftRebar165
        '
        Me.LeftRebar165.CommandManager = Me.MainCommandManager
        Me.LeftRebar165.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar165.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar165.Name = "LeftRebar165"
        Me.LeftRebar165.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar165.TabIndex = 0
        '
        'RightRebar165
        '
        Me.RightRebar165.CommandManager = Me.MainCommandManager
        Me.RightRebar165.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar165.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar165.Name = "RightRebar165"
        Me.RightRebar165.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar165.TabIndex = 0
        '
        'TopRebar164
        '
        Me.TopRebar164.CommandManager = Me.MainCommandManager
        Me.TopRebar164.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar164.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar164.Name = "TopRebar164"
        Me.TopRebar164.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar164.TabIndex = 0
        '
        'LeftRebar164
        '
        Me.LeftRebar164.CommandManager = Me.MainCommandManager
        Me.LeftRebar164.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar164.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar164.Name = "LeftRebar164"
        Me.LeftRebar164.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar164.TabIndex = 0
        '
        'RightRebar164
        '
        Me.RightRebar164.CommandManager = Me.MainCommandManager
        Me.RightRebar164.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar164.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar164.Name = "RightRebar164"
        Me.RightRebar164.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar164.TabIndex = 0
        '
        'TopRebar163
        '
        Me.TopRebar163.CommandManager = Me.MainCommandManager
        Me.TopRebar163.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar163.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar163.Name = "TopRebar163"
        Me.TopRebar163.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar163.TabIndex = 0
        '
        'LeftRebar163
        '
        Me.LeftRebar163.CommandManager = Me.MainCommandManager
        Me.LeftRebar163.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar163.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar163.Name = "LeftRebar163"
        Me.LeftRebar163.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar163.TabIndex = 0
        '
        'RightRebar163
        '
        Me.RightRebar163.CommandManager = Me.MainCommandManager
        Me.RightRebar163.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar163.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar163.Name = "RightRebar163"
        Me.RightRebar163.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar163.TabIndex = 0
        '
        'TopRebar162
        '
        Me.TopRebar162.CommandManager = Me.MainCommandManager
        Me.TopRebar162.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar162.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar162.Name = "TopRebar162"
        Me.TopRebar162.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar162.TabIndex = 0
        '
        'LeftRebar162
        '
        Me.LeftRebar162.CommandManager = Me.MainCommandManager
        Me.LeftRebar162.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar162.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar162.Name = "LeftRebar162"
        Me.LeftRebar162.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar162.TabIndex = 0
        '
        'RightRebar162
        '
        Me.RightRebar162.CommandManager = Me.MainCommandManager
        Me.RightRebar162.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar162.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar162.Name = "RightRebar162"
        Me.RightRebar162.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar162.TabIndex = 0
        '
        'TopRebar161
        '
        Me.TopRebar161.CommandManager = Me.MainCommandManager
        Me.TopRebar161.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar161.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar161.Name = "TopRebar161"
        Me.TopRebar161.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar161.TabIndex = 0
        '
        'LeftRebar161
        '
        Me.LeftRebar161.CommandManager = Me.MainCommandManager
        Me.LeftRebar161.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar161.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar161.Name = "LeftRebar161"
        Me.LeftRebar161.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar161.TabIndex = 0
        '
        'RightRebar161
        '
        Me.RightRebar161.CommandManager = Me.MainCommandManager
        Me.RightRebar161.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar161.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar161.Name = "RightRebar161"
        Me.RightRebar161.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar161.TabIndex = 0
        '
        'TopRebar160
        '
        Me.TopRebar160.CommandManager = Me.MainCommandManager
        Me.TopRebar160.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar160.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar160.Name = "TopRebar160"
        Me.TopRebar160.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar160.TabIndex = 0
        '
        'LeftRebar160
        '
        Me.LeftRebar160.CommandManager = Me.MainCommandManager
        Me.LeftRebar160.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar160.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar160.Name = "LeftRebar160"
        Me.LeftRebar160.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar160.TabIndex = 0
        '
        'RightRebar160
        '
        Me.RightRebar160.CommandManager = Me.MainCommandManager
        Me.RightRebar160.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar160.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar160.Name = "RightRebar160"
        Me.RightRebar160.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar160.TabIndex = 0
        '
        'TopRebar159
        '
        Me.TopRebar159.CommandManager = Me.MainCommandManager
        Me.TopRebar159.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar159.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar159.Name = "TopRebar159"
        Me.TopRebar159.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar159.TabIndex = 0
        '
        'LeftRebar159
        '
        Me.LeftRebar159.CommandManager = Me.MainCommandManager
        Me.LeftRebar159.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar159.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar159.Name = "LeftRebar159"
        Me.LeftRebar159.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar159.TabIndex = 0
        '
        'RightRebar159
        '
        Me.RightRebar159.CommandManager = Me.MainCommandManager
        Me.RightRebar159.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar159.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar159.Name = "RightRebar159"
        Me.RightRebar159.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar159.TabIndex = 0
        '
        'TopRebar158
        '
        Me.TopRebar158.CommandManager = Me.MainCommandManager
        Me.TopRebar158.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar158.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar158.Name = "TopRebar158"
        Me.TopRebar158.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar158.TabIndex = 0
        '
        'LeftRebar158
        '
        Me.LeftRebar158.CommandManager = Me.MainCommandManager
        Me.LeftRebar158.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar158.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar158.Name = "LeftRebar158"
        Me.LeftRebar158.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar158.TabIndex = 0
        '
        'RightRebar158
        '
        Me.RightRebar158.CommandManager = Me.MainCommandManager
        Me.RightRebar158.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar158.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar158.Name = "RightRebar158"
        Me.RightRebar158.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar158.TabIndex = 0
        '
        'TopRebar157
        '
        Me.TopRebar157.CommandManager = Me.MainCommandManager
        Me.TopRebar157.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar157.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar157.Name = "TopRebar157"
        Me.TopRebar157.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar157.TabIndex = 0
        '
        'LeftRebar157
        '
        Me.LeftRebar157.CommandManager = Me.MainCommandManager
        Me.LeftRebar157.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar157.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar157.Name = "LeftRebar157"
        Me.LeftRebar157.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar157.TabIndex = 0
        '
        'RightRebar157
        '
        Me.RightRebar157.CommandManager = Me.MainCommandManager
        Me.RightRebar157.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar157.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar157.Name = "RightRebar157"
        Me.RightRebar157.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar157.TabIndex = 0
        '
        'TopRebar156
        '
        Me.TopRebar156.CommandManager = Me.MainCommandManager
        Me.TopRebar156.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar156.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar156.Name = "TopRebar156"
        Me.TopRebar156.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar156.TabIndex = 0
        '
        'LeftRebar156
        '
        Me.LeftRebar156.CommandManager = Me.MainCommandManager
        Me.LeftRebar156.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar156.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar156.Name = "LeftRebar156"
        Me.LeftRebar156.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar156.TabIndex = 0
        '
        'RightRebar156
        '
        Me.RightRebar156.CommandManager = Me.MainCommandManager
        Me.RightRebar156.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar156.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar156.Name = "RightRebar156"
        Me.RightRebar156.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar156.TabIndex = 0
        '
        'TopRebar155
        '
        Me.TopRebar155.CommandManager = Me.MainCommandManager
        Me.TopRebar155.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar155.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar155.Name = "TopRebar155"
        Me.TopRebar155.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar155.TabIndex = 0
        '
        'LeftRebar155
        '
        Me.LeftRebar155.CommandManager = Me.MainCommandManager
        Me.LeftRebar155.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar155.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar155.Name = "LeftRebar155"
        Me.LeftRebar155.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar155.TabIndex = 0
        '
        'RightRebar155
        '
        Me.RightRebar155.CommandManager = Me.MainCommandManager
        Me.RightRebar155.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar155.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar155.Name = "RightRebar155"
        Me.RightRebar155.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar155.TabIndex = 0
        '
        'TopRebar154
        '
        Me.TopRebar154.CommandManager = Me.MainCommandManager
        Me.TopRebar154.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar154.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar154.Name = "TopRebar154"
        Me.TopRebar154.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar154.TabIndex = 0
        '
        'LeftRebar154
        '
        Me.LeftRebar154.CommandManager = Me.MainCommandManager
        Me.LeftRebar154.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar154.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar154.Name = "LeftRebar154"
        Me.LeftRebar154.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar154.TabIndex = 0
        '
        'RightRebar154
        '
        Me.RightRebar154.CommandManager = Me.MainCommandManager
        Me.RightRebar154.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar154.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar154.Name = "RightRebar154"
        Me.RightRebar154.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar154.TabIndex = 0
        '
        'TopRebar153
        '
        Me.TopRebar153.CommandManager = Me.MainCommandManager
        Me.TopRebar153.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar153.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar153.Name = "TopRebar153"
        Me.TopRebar153.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar153.TabIndex = 0
        '
        'LeftRebar153
        '
        Me.LeftRebar153.CommandManager = Me.MainCommandManager
        Me.LeftRebar153.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar153.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar153.Name = "LeftRebar153"
        Me.LeftRebar153.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar153.TabIndex = 0
        '
        'RightRebar153
        '
        Me.RightRebar153.CommandManager = Me.MainCommandManager
        Me.RightRebar153.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar153.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar153.Name = "RightRebar153"
        Me.RightRebar153.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar153.TabIndex = 0
        '
        'TopRebar152
        '
        Me.TopRebar152.CommandManager = Me.MainCommandManager
        Me.TopRebar152.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar152.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar152.Name = "TopRebar152"
        Me.TopRebar152.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar152.TabIndex = 0
        '
        'LeftRebar152
        '
        Me.LeftRebar152.CommandManager = Me.MainCommandManager
        Me.LeftRebar152.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar152.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar152.Name = "LeftRebar152"
        Me.LeftRebar152.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar152.TabIndex = 0
        '
        'RightRebar152
        '
        Me.RightRebar152.CommandManager = Me.MainCommandManager
        Me.RightRebar152.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar152.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar152.Name = "RightRebar152"
        Me.RightRebar152.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar152.TabIndex = 0
        '
        'TopRebar151
        '
        Me.TopRebar151.CommandManager = Me.MainCommandManager
        Me.TopRebar151.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar151.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar151.Name = "TopRebar151"
        Me.TopRebar151.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar151.TabIndex = 0
        '
        'LeftRebar151
        '
        Me.LeftRebar151.CommandManager = Me.MainCommandManager
        Me.LeftRebar151.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar151.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar151.Name = "LeftRebar151"
        Me.LeftRebar151.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar151.TabIndex = 0
        '
        'RightRebar151
        '
        Me.RightRebar151.CommandManager = Me.MainCommandManager
        Me.RightRebar151.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar151.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar151.Name = "RightRebar151"
        Me.RightRebar151.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar151.TabIndex = 0
        '
        'TopRebar150
        '
        Me.TopRebar150.CommandManager = Me.MainCommandManager
        Me.TopRebar150.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar150.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar150.Name = "TopRebar150"
        Me.TopRebar150.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar150.TabIndex = 0
        '
        'LeftRebar150
        '
        Me.LeftRebar150.CommandManager = Me.MainCommandManager
        Me.LeftRebar150.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar150.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar150.Name = "LeftRebar150"
        Me.LeftRebar150.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar150.TabIndex = 0
        '
        'RightRebar150
        '
        Me.RightRebar150.CommandManager = Me.MainCommandManager
        Me.RightRebar150.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar150.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar150.Name = "RightRebar150"
        Me.RightRebar150.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar150.TabIndex = 0
        '
        'TopRebar149
        '
        Me.TopRebar149.CommandManager = Me.MainCommandManager
        Me.TopRebar149.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar149.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar149.Name = "TopRebar149"
        Me.TopRebar149.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar149.TabIndex = 0
        '
        'LeftRebar149
        '
        Me.LeftRebar149.CommandManager = Me.MainCommandManager
        Me.LeftRebar149.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar149.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar149.Name = "LeftRebar149"
        Me.LeftRebar149.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar149.TabIndex = 0
        '
        'RightRebar149
        '
        Me.RightRebar149.CommandManager = Me.MainCommandManager
        Me.RightRebar149.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar149.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar149.Name = "RightRebar149"
        Me.RightRebar149.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar149.TabIndex = 0
        '
        'TopRebar148
        '
        Me.TopRebar148.CommandManager = Me.MainCommandManager
        Me.TopRebar148.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar148.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar148.Name = "TopRebar148"
        Me.TopRebar148.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar148.TabIndex = 0
        '
        'LeftRebar148
        '
        Me.LeftRebar148.CommandManager = Me.MainCommandManager
        Me.LeftRebar148.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar148.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar148.Name = "LeftRebar148"
        Me.LeftRebar148.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar148.TabIndex = 0
        '
        'RightRebar148
        '
        Me.RightRebar148.CommandManager = Me.MainCommandManager
        Me.RightRebar148.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar148.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar148.Name = "RightRebar148"
        Me.RightRebar148.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar148.TabIndex = 0
        '
        'TopRebar147
        '
        Me.TopRebar147.CommandManager = Me.MainCommandManager
        Me.TopRebar147.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar147.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar147.Name = "TopRebar147"
        Me.TopRebar147.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar147.TabIndex = 0
        '
        'LeftRebar147
        '
        Me.LeftRebar147.CommandManager = Me.MainCommandManager
        Me.LeftRebar147.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar147.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar147.Name = "LeftRebar147"
        Me.LeftRebar147.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar147.TabIndex = 0
        '
        'RightRebar147
        '
        Me.RightRebar147.CommandManager = Me.MainCommandManager
        Me.RightRebar147.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar147.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar147.Name = "RightRebar147"
        Me.RightRebar147.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar147.TabIndex = 0
        '
        'TopRebar146
        '
        Me.TopRebar146.CommandManager = Me.MainCommandManager
        Me.TopRebar146.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar146.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar146.Name = "TopRebar146"
        Me.TopRebar146.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar146.TabIndex = 0
        '
        'LeftRebar146
        '
        Me.LeftRebar146.CommandManager = Me.MainCommandManager
        Me.LeftRebar146.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar146.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar146.Name = "LeftRebar146"
        Me.LeftRebar146.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar146.TabIndex = 0
        '
        'RightRebar146
        '
        Me.RightRebar146.CommandManager = Me.MainCommandManager
        Me.RightRebar146.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar146.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar146.Name = "RightRebar146"
        Me.RightRebar146.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar146.TabIndex = 0
        '
        'TopRebar145
        '
        Me.TopRebar145.CommandManager = Me.MainCommandManager
        Me.TopRebar145.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar145.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar145.Name = "TopRebar145"
        Me.TopRebar145.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar145.TabIndex = 0
        '
        'LeftRebar145
        '
        Me.LeftRebar145.CommandManager = Me.MainCommandManager
        Me.LeftRebar145.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar145.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar145.Name = "LeftRebar145"
        Me.LeftRebar145.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar145.TabIndex = 0
        '
        'RightRebar145
        '
        Me.RightRebar145.CommandManager = Me.MainCommandManager
        Me.RightRebar145.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar145.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar145.Name = "RightRebar145"
        Me.RightRebar145.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar145.TabIndex = 0
        '
        'TopRebar144
        '
        Me.TopRebar144.CommandManager = Me.MainCommandManager
        Me.TopRebar144.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar144.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar144.Name = "TopRebar144"
        Me.TopRebar144.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar144.TabIndex = 0
        '
        'LeftRebar144
        '
        Me.LeftRebar144.CommandManager = Me.MainCommandManager
        Me.LeftRebar144.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar144.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar144.Name = "LeftRebar144"
        Me.LeftRebar144.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar144.TabIndex = 0
        '
        'RightRebar144
        '
        Me.RightRebar144.CommandManager = Me.MainCommandManager
        Me.RightRebar144.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar144.Location = New System.Drawing.Point(0, 0)
    End Sub

#End Region

End Class
