Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Math
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Web.Services
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.GridEX
Imports System.Net.Mail

Partial Public Class MainAppForm
    Inherits TaskForm


#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        ' 
        ' RightRebar78
        ' 
        Me.RightRebar78.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar78.TabIndex = 0
        ' 
        ' TopRebar77
        ' 
        Me.TopRebar77.CommandManager = Me.MainCommandManager
        Me.TopRebar77.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar77.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar77.Name = "TopRebar77"
        Me.TopRebar77.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar77.TabIndex = 0
        ' 
        ' LeftRebar77
        ' 
        Me.LeftRebar77.CommandManager = Me.MainCommandManager
        Me.LeftRebar77.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar77.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar77.Name = "LeftRebar77"
        Me.LeftRebar77.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar77.TabIndex = 0
        ' 
        ' RightRebar77
        ' 
        Me.RightRebar77.CommandManager = Me.MainCommandManager
        Me.RightRebar77.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar77.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar77.Name = "RightRebar77"
        Me.RightRebar77.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar77.TabIndex = 0
        ' 
        ' TopRebar76
        ' 
        Me.TopRebar76.CommandManager = Me.MainCommandManager
        Me.TopRebar76.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar76.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar76.Name = "TopRebar76"
        Me.TopRebar76.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar76.TabIndex = 0
        ' 
        ' LeftRebar76
        ' 
        Me.LeftRebar76.CommandManager = Me.MainCommandManager
        Me.LeftRebar76.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar76.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar76.Name = "LeftRebar76"
        Me.LeftRebar76.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar76.TabIndex = 0
        ' 
        ' RightRebar76
        ' 
        Me.RightRebar76.CommandManager = Me.MainCommandManager
        Me.RightRebar76.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar76.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar76.Name = "RightRebar76"
        Me.RightRebar76.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar76.TabIndex = 0
        ' 
        ' TopRebar75
        ' 
        Me.TopRebar75.CommandManager = Me.MainCommandManager
        Me.TopRebar75.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar75.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar75.Name = "TopRebar75"
        Me.TopRebar75.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar75.TabIndex = 0
        ' 
        ' LeftRebar75
        ' 
        Me.LeftRebar75.CommandManager = Me.MainCommandManager
        Me.LeftRebar75.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar75.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar75.Name = "LeftRebar75"
        Me.LeftRebar75.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar75.TabIndex = 0
        ' 
        ' RightRebar75
        ' 
        Me.RightRebar75.CommandManager = Me.MainCommandManager
        Me.RightRebar75.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar75.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar75.Name = "RightRebar75"
        Me.RightRebar75.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar75.TabIndex = 0
        ' 
        ' TopRebar74
        ' 
        Me.TopRebar74.CommandManager = Me.MainCommandManager
        Me.TopRebar74.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar74.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar74.Name = "TopRebar74"
        Me.TopRebar74.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar74.TabIndex = 0
        ' 
        ' LeftRebar74
        ' 
        Me.LeftRebar74.CommandManager = Me.MainCommandManager
        Me.LeftRebar74.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar74.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar74.Name = "LeftRebar74"
        Me.LeftRebar74.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar74.TabIndex = 0
        ' 
        ' RightRebar74
        ' 
        Me.RightRebar74.CommandManager = Me.MainCommandManager
        Me.RightRebar74.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar74.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar74.Name = "RightRebar74"
        Me.RightRebar74.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar74.TabIndex = 0
        ' 
        ' TopRebar73
        ' 
        Me.TopRebar73.CommandManager = Me.MainCommandManager
        Me.TopRebar73.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar73.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar73.Name = "TopRebar73"
        Me.TopRebar73.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar73.TabIndex = 0
        ' 
        ' LeftRebar73
        ' 
        Me.LeftRebar73.CommandManager = Me.MainCommandManager
        Me.LeftRebar73.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar73.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar73.Name = "LeftRebar73"
        Me.LeftRebar73.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar73.TabIndex = 0
        ' 
        ' RightRebar73
        ' 
        Me.RightRebar73.CommandManager = Me.MainCommandManager
        Me.RightRebar73.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar73.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar73.Name = "RightRebar73"
        Me.RightRebar73.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar73.TabIndex = 0
        ' 
        ' TopRebar72
        ' 
        Me.TopRebar72.CommandManager = Me.MainCommandManager
        Me.TopRebar72.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar72.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar72.Name = "TopRebar72"
        Me.TopRebar72.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar72.TabIndex = 0
        ' 
        ' LeftRebar72
        ' 
        Me.LeftRebar72.CommandManager = Me.MainCommandManager
        Me.LeftRebar72.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar72.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar72.Name = "LeftRebar72"
        Me.LeftRebar72.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar72.TabIndex = 0
        ' 
        ' RightRebar72
        ' 
        Me.RightRebar72.CommandManager = Me.MainCommandManager
        Me.RightRebar72.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar72.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar72.Name = "RightRebar72"
        Me.RightRebar72.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar72.TabIndex = 0
        ' 
        ' TopRebar71
        ' 
        Me.TopRebar71.CommandManager = Me.MainCommandManager
        Me.TopRebar71.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar71.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar71.Name = "TopRebar71"
        Me.TopRebar71.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar71.TabIndex = 0
        ' 
        ' LeftRebar71
        ' 
        Me.LeftRebar71.CommandManager = Me.MainCommandManager
        Me.LeftRebar71.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar71.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar71.Name = "LeftRebar71"
        Me.LeftRebar71.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar71.TabIndex = 0
        ' 
        ' RightRebar71
        ' 
        Me.RightRebar71.CommandManager = Me.MainCommandManager
        Me.RightRebar71.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar71.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar71.Name = "RightRebar71"
        Me.RightRebar71.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar71.TabIndex = 0
        ' 
        ' TopRebar70
        ' 
        Me.TopRebar70.CommandManager = Me.MainCommandManager
        Me.TopRebar70.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar70.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar70.Name = "TopRebar70"
        Me.TopRebar70.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar70.TabIndex = 0
        ' 
        ' LeftRebar70
        ' 
        Me.LeftRebar70.CommandManager = Me.MainCommandManager
        Me.LeftRebar70.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar70.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar70.Name = "LeftRebar70"
        Me.LeftRebar70.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar70.TabIndex = 0
        ' 
        ' RightRebar70
        ' 
        Me.RightRebar70.CommandManager = Me.MainCommandManager
        Me.RightRebar70.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar70.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar70.Name = "RightRebar70"
        Me.RightRebar70.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar70.TabIndex = 0
        ' 
        ' TopRebar69
        ' 
        Me.TopRebar69.CommandManager = Me.MainCommandManager
        Me.TopRebar69.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar69.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar69.Name = "TopRebar69"
        Me.TopRebar69.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar69.TabIndex = 0
        ' 
        ' LeftRebar69
        ' 
        Me.LeftRebar69.CommandManager = Me.MainCommandManager
        Me.LeftRebar69.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar69.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar69.Name = "LeftRebar69"
        Me.LeftRebar69.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar69.TabIndex = 0
        ' 
        ' RightRebar69
        ' 
        Me.RightRebar69.CommandManager = Me.MainCommandManager
        Me.RightRebar69.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar69.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar69.Name = "RightRebar69"
        Me.RightRebar69.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar69.TabIndex = 0
        ' 
        ' TopRebar68
        ' 
        Me.TopRebar68.CommandManager = Me.MainCommandManager
        Me.TopRebar68.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar68.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar68.Name = "TopRebar68"
        Me.TopRebar68.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar68.TabIndex = 0
        ' 
        ' LeftRebar68
        ' 
        Me.LeftRebar68.CommandManager = Me.MainCommandManager
        Me.LeftRebar68.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar68.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar68.Name = "LeftRebar68"
        Me.LeftRebar68.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar68.TabIndex = 0
        ' 
        ' RightRebar68
        ' 
        Me.RightRebar68.CommandManager = Me.MainCommandManager
        Me.RightRebar68.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar68.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar68.Name = "RightRebar68"
        Me.RightRebar68.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar68.TabIndex = 0
        ' 
        ' TopRebar67
        ' 
        Me.TopRebar67.CommandManager = Me.MainCommandManager
        Me.TopRebar67.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar67.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar67.Name = "TopRebar67"
        Me.TopRebar67.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar67.TabIndex = 0
        ' 
        ' LeftRebar67
        ' 
        Me.LeftRebar67.CommandManager = Me.MainCommandManager
        Me.LeftRebar67.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar67.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar67.Name = "LeftRebar67"
        Me.LeftRebar67.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar67.TabIndex = 0
        ' 
        ' RightRebar67
        ' 
        Me.RightRebar67.CommandManager = Me.MainCommandManager
        Me.RightRebar67.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar67.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar67.Name = "RightRebar67"
        Me.RightRebar67.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar67.TabIndex = 0
        ' 
        ' TopRebar66
        ' 
        Me.TopRebar66.CommandManager = Me.MainCommandManager
        Me.TopRebar66.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar66.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar66.Name = "TopRebar66"
        Me.TopRebar66.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar66.TabIndex = 0
        ' 
        ' LeftRebar66
        ' 
        Me.LeftRebar66.CommandManager = Me.MainCommandManager
        Me.LeftRebar66.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar66.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar66.Name = "LeftRebar66"
        Me.LeftRebar66.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar66.TabIndex = 0
        ' 
        ' RightRebar66
        ' 
        Me.RightRebar66.CommandManager = Me.MainCommandManager
        Me.RightRebar66.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar66.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar66.Name = "RightRebar66"
        Me.RightRebar66.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar66.TabIndex = 0
        ' 
        ' TopRebar65
        ' 
        Me.TopRebar65.CommandManager = Me.MainCommandManager
        Me.TopRebar65.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar65.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar65.Name = "TopRebar65"
        Me.TopRebar65.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar65.TabIndex = 0
        ' 
        ' LeftRebar65
        ' 
        Me.LeftRebar65.CommandManager = Me.MainCommandManager
        Me.LeftRebar65.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar65.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar65.Name = "LeftRebar65"
        Me.LeftRebar65.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar65.TabIndex = 0
        ' 
        ' RightRebar65
        ' 
        Me.RightRebar65.CommandManager = Me.MainCommandManager
        Me.RightRebar65.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar65.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar65.Name = "RightRebar65"
        Me.RightRebar65.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar65.TabIndex = 0
        ' 
        ' TopRebar64
        ' 
        Me.TopRebar64.CommandManager = Me.MainCommandManager
        Me.TopRebar64.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar64.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar64.Name = "TopRebar64"
        Me.TopRebar64.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar64.TabIndex = 0
        ' 
        ' LeftRebar64
        ' 
        Me.LeftRebar64.CommandManager = Me.MainCommandManager
        Me.LeftRebar64.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar64.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar64.Name = "LeftRebar64"
        Me.LeftRebar64.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar64.TabIndex = 0
        ' 
        ' RightRebar64
        ' 
        Me.RightRebar64.CommandManager = Me.MainCommandManager
        Me.RightRebar64.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar64.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar64.Name = "RightRebar64"
        Me.RightRebar64.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar64.TabIndex = 0
        ' 
        ' TopRebar63
        ' 
        Me.TopRebar63.CommandManager = Me.MainCommandManager
        Me.TopRebar63.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar63.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar63.Name = "TopRebar63"
        Me.TopRebar63.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar63.TabIndex = 0
        ' 
        ' LeftRebar63
        ' 
        Me.LeftRebar63.CommandManager = Me.MainCommandManager
        Me.LeftRebar63.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar63.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar63.Name = "LeftRebar63"
        Me.LeftRebar63.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar63.TabIndex = 0
        ' 
        ' RightRebar63
        ' 
        Me.RightRebar63.CommandManager = Me.MainCommandManager
        Me.RightRebar63.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar63.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar63.Name = "RightRebar63"
        Me.RightRebar63.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar63.TabIndex = 0
        ' 
        ' TopRebar62
        ' 
        Me.TopRebar62.CommandManager = Me.MainCommandManager
        Me.TopRebar62.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar62.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar62.Name = "TopRebar62"
        Me.TopRebar62.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar62.TabIndex = 0
        ' 
        ' LeftRebar62
        ' 
        Me.LeftRebar62.CommandManager = Me.MainCommandManager
        Me.LeftRebar62.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar62.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar62.Name = "LeftRebar62"
        Me.LeftRebar62.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar62.TabIndex = 0
        ' 
        ' RightRebar62
        ' 
        Me.RightRebar62.CommandManager = Me.MainCommandManager
        Me.RightRebar62.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar62.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar62.Name = "RightRebar62"
        Me.RightRebar62.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar62.TabIndex = 0
        ' 
        ' TopRebar61
        ' 
        Me.TopRebar61.CommandManager = Me.MainCommandManager
        Me.TopRebar61.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar61.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar61.Name = "TopRebar61"
        Me.TopRebar61.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar61.TabIndex = 0
        ' 
        ' LeftRebar61
        ' 
        Me.LeftRebar61.CommandManager = Me.MainCommandManager
        Me.LeftRebar61.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar61.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar61.Name = "LeftRebar61"
        Me.LeftRebar61.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar61.TabIndex = 0
        ' 
        ' RightRebar61
        ' 
        Me.RightRebar61.CommandManager = Me.MainCommandManager
        Me.RightRebar61.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar61.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar61.Name = "RightRebar61"
        Me.RightRebar61.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar61.TabIndex = 0
        ' 
        ' TopRebar60
        ' 
        Me.TopRebar60.CommandManager = Me.MainCommandManager
        Me.TopRebar60.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar60.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar60.Name = "TopRebar60"
        Me.TopRebar60.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar60.TabIndex = 0
        ' 
        ' LeftRebar60
        ' 
        Me.LeftRebar60.CommandManager = Me.MainCommandManager
        Me.LeftRebar60.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar60.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar60.Name = "LeftRebar60"
        Me.LeftRebar60.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar60.TabIndex = 0
        ' 
        ' RightRebar60
        ' 
        Me.RightRebar60.CommandManager = Me.MainCommandManager
        Me.RightRebar60.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar60.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar60.Name = "RightRebar60"
        Me.RightRebar60.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar60.TabIndex = 0
        ' 
        ' TopRebar59
        ' 
        Me.TopRebar59.CommandManager = Me.MainCommandManager
        Me.TopRebar59.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar59.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar59.Name = "TopRebar59"
        Me.TopRebar59.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar59.TabIndex = 0
        ' 
        ' LeftRebar59
        ' 
        Me.LeftRebar59.CommandManager = Me.MainCommandManager
        Me.LeftRebar59.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar59.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar59.Name = "LeftRebar59"
        Me.LeftRebar59.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar59.TabIndex = 0
        ' 
        ' RightRebar59
        ' 
        Me.RightRebar59.CommandManager = Me.MainCommandManager
        Me.RightRebar59.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar59.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar59.Name = "RightRebar59"
        Me.RightRebar59.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar59.TabIndex = 0
        ' 
        ' TopRebar58
        ' 
        Me.TopRebar58.CommandManager = Me.MainCommandManager
        Me.TopRebar58.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar58.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar58.Name = "TopRebar58"
        Me.TopRebar58.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar58.TabIndex = 0
        ' 
        ' LeftRebar58
        ' 
        Me.LeftRebar58.CommandManager = Me.MainCommandManager
        Me.LeftRebar58.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar58.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar58.Name = "LeftRebar58"
        Me.LeftRebar58.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar58.TabIndex = 0
        ' 
        ' RightRebar58
        ' 
        Me.RightRebar58.CommandManager = Me.MainCommandManager
        Me.RightRebar58.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar58.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar58.Name = "RightRebar58"
        Me.RightRebar58.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar58.TabIndex = 0
        ' 
        ' TopRebar57
        ' 
        Me.TopRebar57.CommandManager = Me.MainCommandManager
        Me.TopRebar57.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar57.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar57.Name = "TopRebar57"
        Me.TopRebar57.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar57.TabIndex = 0
        ' 
        ' LeftRebar57
        ' 
        Me.LeftRebar57.CommandManager = Me.MainCommandManager
        Me.LeftRebar57.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar57.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar57.Name = "LeftRebar57"
        Me.LeftRebar57.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar57.TabIndex = 0
        ' 
        ' RightRebar57
        ' 
        Me.RightRebar57.CommandManager = Me.MainCommandManager
        Me.RightRebar57.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar57.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar57.Name = "RightRebar57"
        Me.RightRebar57.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar57.TabIndex = 0
        ' 
        ' TopRebar56
        ' 
        Me.TopRebar56.CommandManager = Me.MainCommandManager
        Me.TopRebar56.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar56.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar56.Name = "TopRebar56"
        Me.TopRebar56.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar56.TabIndex = 0
        ' 
        ' LeftRebar56
        ' 
        Me.LeftRebar56.CommandManager = Me.MainCommandManager
        Me.LeftRebar56.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar56.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar56.Name = "LeftRebar56"
        Me.LeftRebar56.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar56.TabIndex = 0
        ' 
        ' RightRebar56
        ' 
        Me.RightRebar56.CommandManager = Me.MainCommandManager
        Me.RightRebar56.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar56.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar56.Name = "RightRebar56"
        Me.RightRebar56.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar56.TabIndex = 0
        ' 
        ' TopRebar55
        ' 
        Me.TopRebar55.CommandManager = Me.MainCommandManager
        Me.TopRebar55.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar55.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar55.Name = "TopRebar55"
        Me.TopRebar55.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar55.TabIndex = 0
        ' 
        ' LeftRebar55
        ' 
        Me.LeftRebar55.CommandManager = Me.MainCommandManager
        Me.LeftRebar55.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar55.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar55.Name = "LeftRebar55"
        Me.LeftRebar55.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar55.TabIndex = 0
        ' 
        ' RightRebar55
        ' 
        Me.RightRebar55.CommandManager = Me.MainCommandManager
        Me.RightRebar55.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar55.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar55.Name = "RightRebar55"
        Me.RightRebar55.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar55.TabIndex = 0
        ' 
        ' TopRebar54
        ' 
        Me.TopRebar54.CommandManager = Me.MainCommandManager
        Me.TopRebar54.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar54.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar54.Name = "TopRebar54"
        Me.TopRebar54.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar54.TabIndex = 0
        ' 
        ' LeftRebar54
        ' 
        Me.LeftRebar54.CommandManager = Me.MainCommandManager
        Me.LeftRebar54.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar54.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar54.Name = "LeftRebar54"
        Me.LeftRebar54.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar54.TabIndex = 0
        ' 
        ' RightRebar54
        ' 
        Me.RightRebar54.CommandManager = Me.MainCommandManager
        Me.RightRebar54.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar54.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar54.Name = "RightRebar54"
        Me.RightRebar54.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar54.TabIndex = 0
        ' 
        ' TopRebar53
        ' 
        Me.TopRebar53.CommandManager = Me.MainCommandManager
        Me.TopRebar53.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar53.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar53.Name = "TopRebar53"
        Me.TopRebar53.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar53.TabIndex = 0
        ' 
        ' LeftRebar53
        ' 
        Me.LeftRebar53.CommandManager = Me.MainCommandManager
        Me.LeftRebar53.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar53.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar53.Name = "LeftRebar53"
        Me.LeftRebar53.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar53.TabIndex = 0
        ' 
        ' RightRebar53
        ' 
        Me.RightRebar53.CommandManager = Me.MainCommandManager
        Me.RightRebar53.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar53.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar53.Name = "RightRebar53"
        Me.RightRebar53.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar53.TabIndex = 0
        ' 
        ' TopRebar52
        ' 
        Me.TopRebar52.CommandManager = Me.MainCommandManager
        Me.TopRebar52.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar52.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar52.Name = "TopRebar52"
        Me.TopRebar52.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar52.TabIndex = 0
        ' 
        ' LeftRebar52
        ' 
        Me.LeftRebar52.CommandManager = Me.MainCommandManager
        Me.LeftRebar52.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar52.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar52.Name = "LeftRebar52"
        Me.LeftRebar52.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar52.TabIndex = 0
        ' 
        ' RightRebar52
        ' 
        Me.RightRebar52.CommandManager = Me.MainCommandManager
        Me.RightRebar52.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar52.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar52.Name = "RightRebar52"
        Me.RightRebar52.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar52.TabIndex = 0
        ' 
        ' TopRebar51
        ' 
        Me.TopRebar51.CommandManager = Me.MainCommandManager
        Me.TopRebar51.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar51.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar51.Name = "TopRebar51"
        Me.TopRebar51.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar51.TabIndex = 0
        ' 
        ' LeftRebar51
        ' 
        Me.LeftRebar51.CommandManager = Me.MainCommandManager
        Me.LeftRebar51.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar51.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar51.Name = "LeftRebar51"
        Me.LeftRebar51.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar51.TabIndex = 0
        ' 
        ' RightRebar51
        ' 
        Me.RightRebar51.CommandManager = Me.MainCommandManager
        Me.RightRebar51.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar51.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar51.Name = "RightRebar51"
        Me.RightRebar51.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar51.TabIndex = 0
        ' 
        ' TopRebar50
        ' 
        Me.TopRebar50.CommandManager = Me.MainCommandManager
        Me.TopRebar50.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar50.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar50.Name = "TopRebar50"
        Me.TopRebar50.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar50.TabIndex = 0
        ' 
        ' LeftRebar50
        ' 
        Me.LeftRebar50.CommandManager = Me.MainCommandManager
        Me.LeftRebar50.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar50.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar50.Name = "LeftRebar50"
        Me.LeftRebar50.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar50.TabIndex = 0
        ' 
        ' RightRebar50
        ' 
        Me.RightRebar50.CommandManager = Me.MainCommandManager
        Me.RightRebar50.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar50.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar50.Name = "RightRebar50"
        Me.RightRebar50.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar50.TabIndex = 0
        ' 
        ' TopRebar49
        ' 
        Me.TopRebar49.CommandManager = Me.MainCommandManager
        Me.TopRebar49.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar49.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar49.Name = "TopRebar49"
        Me.TopRebar49.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar49.TabIndex = 0
        ' 
        ' LeftRebar49
        ' 
        Me.LeftRebar49.CommandManager = Me.MainCommandManager
        Me.LeftRebar49.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar49.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar49.Name = "LeftRebar49"
        Me.LeftRebar49.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar49.TabIndex = 0
        ' 
        ' RightRebar49
        ' 
        Me.RightRebar49.CommandManager = Me.MainCommandManager
        Me.RightRebar49.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar49.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar49.Name = "RightRebar49"
        Me.RightRebar49.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar49.TabIndex = 0
        ' 
        ' TopRebar48
        ' 
        Me.TopRebar48.CommandManager = Me.MainCommandManager
        Me.TopRebar48.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar48.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar48.Name = "TopRebar48"
        Me.TopRebar48.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar48.TabIndex = 0
        ' 
        ' LeftRebar48
        ' 
        Me.LeftRebar48.CommandManager = Me.MainCommandManager
        Me.LeftRebar48.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar48.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar48.Name = "LeftRebar48"
        Me.LeftRebar48.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar48.TabIndex = 0
        ' 
        ' RightRebar48
        ' 
        Me.RightRebar48.CommandManager = Me.MainCommandManager
        Me.RightRebar48.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar48.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar48.Name = "RightRebar48"
        Me.RightRebar48.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar48.TabIndex = 0
        ' 
        ' TopRebar47
        ' 
        Me.TopRebar47.CommandManager = Me.MainCommandManager
        Me.TopRebar47.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar47.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar47.Name = "TopRebar47"
        Me.TopRebar47.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar47.TabIndex = 0
        ' 
        ' LeftRebar47
        ' 
        Me.LeftRebar47.CommandManager = Me.MainCommandManager
        Me.LeftRebar47.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar47.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar47.Name = "LeftRebar47"
        Me.LeftRebar47.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar47.TabIndex = 0
        ' 
        ' RightRebar47
        ' 
        Me.RightRebar47.CommandManager = Me.MainCommandManager
        Me.RightRebar47.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar47.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar47.Name = "RightRebar47"
        Me.RightRebar47.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar47.TabIndex = 0
        ' 
        ' TopRebar46
        ' 
        Me.TopRebar46.CommandManager = Me.MainCommandManager
        Me.TopRebar46.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar46.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar46.Name = "TopRebar46"
        Me.TopRebar46.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar46.TabIndex = 0
        ' 
        ' LeftRebar46
        ' 
        Me.LeftRebar46.CommandManager = Me.MainCommandManager
        Me.LeftRebar46.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar46.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar46.Name = "LeftRebar46"
        Me.LeftRebar46.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar46.TabIndex = 0
        ' 
        ' RightRebar46
        ' 
        Me.RightRebar46.CommandManager = Me.MainCommandManager
        Me.RightRebar46.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar46.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar46.Name = "RightRebar46"
        Me.RightRebar46.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar46.TabIndex = 0
        ' 
        ' TopRebar45
        ' 
        Me.TopRebar45.CommandManager = Me.MainCommandManager
        Me.TopRebar45.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar45.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar45.Name = "TopRebar45"
        Me.TopRebar45.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar45.TabIndex = 0
        ' 
        ' LeftRebar45
        ' 
        Me.LeftRebar45.CommandManager = Me.MainCommandManager
        Me.LeftRebar45.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar45.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar45.Name = "LeftRebar45"
        Me.LeftRebar45.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar45.TabIndex = 0
        ' 
        ' RightRebar45
        ' 
        Me.RightRebar45.CommandManager = Me.MainCommandManager

    End Sub
#End Region

End Class
