Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports System.ComponentModel
Imports System.Net.Mail
Imports Obtavo.Common


Partial Public Class MainAppForm
    Inherits TaskForm
    Implements IProgrssBarIndicator

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        'RightRebar144
        '
        Me.RightRebar144.Name = "RightRebar144"
        Me.RightRebar144.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar144.TabIndex = 0
        '
        'TopRebar143
        '
        Me.TopRebar143.CommandManager = Me.MainCommandManager
        Me.TopRebar143.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar143.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar143.Name = "TopRebar143"
        Me.TopRebar143.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar143.TabIndex = 0
        '
        'LeftRebar143
        '
        Me.LeftRebar143.CommandManager = Me.MainCommandManager
        Me.LeftRebar143.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar143.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar143.Name = "LeftRebar143"
        Me.LeftRebar143.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar143.TabIndex = 0
        '
        'RightRebar143
        '
        Me.RightRebar143.CommandManager = Me.MainCommandManager
        Me.RightRebar143.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar143.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar143.Name = "RightRebar143"
        Me.RightRebar143.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar143.TabIndex = 0
        '
        'TopRebar142
        '
        Me.TopRebar142.CommandManager = Me.MainCommandManager
        Me.TopRebar142.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar142.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar142.Name = "TopRebar142"
        Me.TopRebar142.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar142.TabIndex = 0
        '
        'LeftRebar142
        '
        Me.LeftRebar142.CommandManager = Me.MainCommandManager
        Me.LeftRebar142.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar142.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar142.Name = "LeftRebar142"
        Me.LeftRebar142.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar142.TabIndex = 0
        '
        'TopRebar141
        '
        Me.TopRebar141.CommandManager = Me.MainCommandManager
        Me.TopRebar141.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar141.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar141.Name = "TopRebar141"
        Me.TopRebar141.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar141.TabIndex = 0
        '
        'LeftRebar141
        '
        Me.LeftRebar141.CommandManager = Me.MainCommandManager
        Me.LeftRebar141.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar141.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar141.Name = "LeftRebar141"
        Me.LeftRebar141.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar141.TabIndex = 0
        '
        'RightRebar141
        '
        Me.RightRebar141.CommandManager = Me.MainCommandManager
        Me.RightRebar141.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar141.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar141.Name = "RightRebar141"
        Me.RightRebar141.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar141.TabIndex = 0
        '
        'TopRebar140
        '
        Me.TopRebar140.CommandManager = Me.MainCommandManager
        Me.TopRebar140.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar140.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar140.Name = "TopRebar140"
        Me.TopRebar140.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar140.TabIndex = 0
        '
        'LeftRebar140
        '
        Me.LeftRebar140.CommandManager = Me.MainCommandManager
        Me.LeftRebar140.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar140.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar140.Name = "LeftRebar140"
        Me.LeftRebar140.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar140.TabIndex = 0
        '
        'RightRebar140
        '
        Me.RightRebar140.CommandManager = Me.MainCommandManager
        Me.RightRebar140.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar140.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar140.Name = "RightRebar140"
        Me.RightRebar140.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar140.TabIndex = 0
        '
        'TopRebar139
        '
        Me.TopRebar139.CommandManager = Me.MainCommandManager
        Me.TopRebar139.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar139.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar139.Name = "TopRebar139"
        Me.TopRebar139.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar139.TabIndex = 0
        '
        'LeftRebar139
        '
        Me.LeftRebar139.CommandManager = Me.MainCommandManager
        Me.LeftRebar139.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar139.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar139.Name = "LeftRebar139"
        Me.LeftRebar139.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar139.TabIndex = 0
        '
        'RightRebar139
        '
        Me.RightRebar139.CommandManager = Me.MainCommandManager
        Me.RightRebar139.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar139.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar139.Name = "RightRebar139"
        Me.RightRebar139.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar139.TabIndex = 0
        '
        'TopRebar138
        '
        Me.TopRebar138.CommandManager = Me.MainCommandManager
        Me.TopRebar138.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar138.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar138.Name = "TopRebar138"
        Me.TopRebar138.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar138.TabIndex = 0
        '
        'LeftRebar138
        '
        Me.LeftRebar138.CommandManager = Me.MainCommandManager
        Me.LeftRebar138.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar138.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar138.Name = "LeftRebar138"
        Me.LeftRebar138.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar138.TabIndex = 0
        '
        'RightRebar138
        '
        Me.RightRebar138.CommandManager = Me.MainCommandManager
        Me.RightRebar138.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar138.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar138.Name = "RightRebar138"
        Me.RightRebar138.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar138.TabIndex = 0
        '
        'TopRebar137
        '
        Me.TopRebar137.CommandManager = Me.MainCommandManager
        Me.TopRebar137.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar137.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar137.Name = "TopRebar137"
        Me.TopRebar137.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar137.TabIndex = 0
        '
        'LeftRebar137
        '
        Me.LeftRebar137.CommandManager = Me.MainCommandManager
        Me.LeftRebar137.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar137.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar137.Name = "LeftRebar137"
        Me.LeftRebar137.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar137.TabIndex = 0
        '
        'RightRebar137
        '
        Me.RightRebar137.CommandManager = Me.MainCommandManager
        Me.RightRebar137.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar137.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar137.Name = "RightRebar137"
        Me.RightRebar137.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar137.TabIndex = 0
        '
        'TopRebar136
        '
        Me.TopRebar136.CommandManager = Me.MainCommandManager
        Me.TopRebar136.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar136.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar136.Name = "TopRebar136"
        Me.TopRebar136.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar136.TabIndex = 0
        '
        'LeftRebar136
        '
        Me.LeftRebar136.CommandManager = Me.MainCommandManager
        Me.LeftRebar136.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar136.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar136.Name = "LeftRebar136"
        Me.LeftRebar136.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar136.TabIndex = 0
        '
        'RightRebar136
        '
        Me.RightRebar136.CommandManager = Me.MainCommandManager
        Me.RightRebar136.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar136.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar136.Name = "RightRebar136"
        Me.RightRebar136.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar136.TabIndex = 0
        '
        'TopRebar135
        '
        Me.TopRebar135.CommandManager = Me.MainCommandManager
        Me.TopRebar135.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar135.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar135.Name = "TopRebar135"
        Me.TopRebar135.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar135.TabIndex = 0
        '
        'LeftRebar135
        '
        Me.LeftRebar135.CommandManager = Me.MainCommandManager
        Me.LeftRebar135.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar135.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar135.Name = "LeftRebar135"
        Me.LeftRebar135.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar135.TabIndex = 0
        '
        'RightRebar135
        '
        Me.RightRebar135.CommandManager = Me.MainCommandManager
        Me.RightRebar135.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar135.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar135.Name = "RightRebar135"
        Me.RightRebar135.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar135.TabIndex = 0
        '
        'TopRebar134
        '
        Me.TopRebar134.CommandManager = Me.MainCommandManager
        Me.TopRebar134.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar134.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar134.Name = "TopRebar134"
        Me.TopRebar134.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar134.TabIndex = 0
        '
        'LeftRebar134
        '
        Me.LeftRebar134.CommandManager = Me.MainCommandManager
        Me.LeftRebar134.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar134.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar134.Name = "LeftRebar134"
        Me.LeftRebar134.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar134.TabIndex = 0
        '
        'RightRebar134
        '
        Me.RightRebar134.CommandManager = Me.MainCommandManager
        Me.RightRebar134.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar134.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar134.Name = "RightRebar134"
        Me.RightRebar134.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar134.TabIndex = 0
        '
        'TopRebar133
        '
        Me.TopRebar133.CommandManager = Me.MainCommandManager
        Me.TopRebar133.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar133.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar133.Name = "TopRebar133"
        Me.TopRebar133.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar133.TabIndex = 0
        '
        'LeftRebar133
        '
        Me.LeftRebar133.CommandManager = Me.MainCommandManager
        Me.LeftRebar133.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar133.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar133.Name = "LeftRebar133"
        Me.LeftRebar133.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar133.TabIndex = 0
        '
        'RightRebar133
        '
        Me.RightRebar133.CommandManager = Me.MainCommandManager
        Me.RightRebar133.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar133.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar133.Name = "RightRebar133"
        Me.RightRebar133.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar133.TabIndex = 0
        '
        'TopRebar132
        '
        Me.TopRebar132.CommandManager = Me.MainCommandManager
        Me.TopRebar132.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar132.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar132.Name = "TopRebar132"
        Me.TopRebar132.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar132.TabIndex = 0
        '
        'LeftRebar132
        '
        Me.LeftRebar132.CommandManager = Me.MainCommandManager
        Me.LeftRebar132.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar132.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar132.Name = "LeftRebar132"
        Me.LeftRebar132.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar132.TabIndex = 0
        '
        'RightRebar132
        '
        Me.RightRebar132.CommandManager = Me.MainCommandManager
        Me.RightRebar132.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar132.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar132.Name = "RightRebar132"
        Me.RightRebar132.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar132.TabIndex = 0
        '
        'TopRebar131
        '
        Me.TopRebar131.CommandManager = Me.MainCommandManager
        Me.TopRebar131.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar131.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar131.Name = "TopRebar131"
        Me.TopRebar131.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar131.TabIndex = 0
        '
        'LeftRebar131
        '
        Me.LeftRebar131.CommandManager = Me.MainCommandManager
        Me.LeftRebar131.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar131.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar131.Name = "LeftRebar131"
        Me.LeftRebar131.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar131.TabIndex = 0
        '
        'RightRebar131
        '
        Me.RightRebar131.CommandManager = Me.MainCommandManager
        Me.RightRebar131.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar131.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar131.Name = "RightRebar131"
        Me.RightRebar131.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar131.TabIndex = 0
        '
        'TopRebar130
        '
        Me.TopRebar130.CommandManager = Me.MainCommandManager
        Me.TopRebar130.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar130.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar130.Name = "TopRebar130"
        Me.TopRebar130.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar130.TabIndex = 0
        '
        'RightRebar130
        '
        Me.RightRebar130.CommandManager = Me.MainCommandManager
        Me.RightRebar130.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar130.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar130.Name = "RightRebar130"
        Me.RightRebar130.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar130.TabIndex = 0
        '
        'TopRebar129
        '
        Me.TopRebar129.CommandManager = Me.MainCommandManager
        Me.TopRebar129.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar129.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar129.Name = "TopRebar129"
        Me.TopRebar129.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar129.TabIndex = 0
        '
        'LeftRebar129
        '
        Me.LeftRebar129.CommandManager = Me.MainCommandManager
        Me.LeftRebar129.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar129.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar129.Name = "LeftRebar129"
        Me.LeftRebar129.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar129.TabIndex = 0
        '
        'RightRebar129
        '
        Me.RightRebar129.CommandManager = Me.MainCommandManager
        Me.RightRebar129.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar129.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar129.Name = "RightRebar129"
        Me.RightRebar129.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar129.TabIndex = 0
        '
        'TopRebar128
        '
        Me.TopRebar128.CommandManager = Me.MainCommandManager
        Me.TopRebar128.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar128.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar128.Name = "TopRebar128"
        Me.TopRebar128.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar128.TabIndex = 0
        '
        'LeftRebar128
        '
        Me.LeftRebar128.CommandManager = Me.MainCommandManager
        Me.LeftRebar128.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar128.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar128.Name = "LeftRebar128"
        Me.LeftRebar128.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar128.TabIndex = 0
        '
        'RightRebar128
        '
        Me.RightRebar128.CommandManager = Me.MainCommandManager
        Me.RightRebar128.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar128.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar128.Name = "RightRebar128"
        Me.RightRebar128.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar128.TabIndex = 0
        '
        'TopRebar127
        '
        Me.TopRebar127.CommandManager = Me.MainCommandManager
        Me.TopRebar127.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar127.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar127.Name = "TopRebar127"
        Me.TopRebar127.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar127.TabIndex = 0
        '
        'LeftRebar127
        '
        Me.LeftRebar127.CommandManager = Me.MainCommandManager
        Me.LeftRebar127.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar127.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar127.Name = "LeftRebar127"
        Me.LeftRebar127.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar127.TabIndex = 0
        '
        'RightRebar127
        '
        Me.RightRebar127.CommandManager = Me.MainCommandManager
        Me.RightRebar127.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar127.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar127.Name = "RightRebar127"
        Me.RightRebar127.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar127.TabIndex = 0
        '
        'TopRebar126
        '
        Me.TopRebar126.CommandManager = Me.MainCommandManager
        Me.TopRebar126.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar126.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar126.Name = "TopRebar126"
        Me.TopRebar126.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar126.TabIndex = 0
        '
        'LeftRebar126
        '
        Me.LeftRebar126.CommandManager = Me.MainCommandManager
        Me.LeftRebar126.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar126.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar126.Name = "LeftRebar126"
        Me.LeftRebar126.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar126.TabIndex = 0
        '
        'RightRebar126
        '
        Me.RightRebar126.CommandManager = Me.MainCommandManager
        Me.RightRebar126.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar126.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar126.Name = "RightRebar126"
        Me.RightRebar126.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar126.TabIndex = 0
        '
        'TopRebar125
        '
        Me.TopRebar125.CommandManager = Me.MainCommandManager
        Me.TopRebar125.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar125.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar125.Name = "TopRebar125"
        Me.TopRebar125.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar125.TabIndex = 0
        '
        'LeftRebar125
        '
        Me.LeftRebar125.CommandManager = Me.MainCommandManager
        Me.LeftRebar125.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar125.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar125.Name = "LeftRebar125"
        Me.LeftRebar125.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar125.TabIndex = 0
        '
        'RightRebar125
        '
        Me.RightRebar125.CommandManager = Me.MainCommandManager
        Me.RightRebar125.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar125.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar125.Name = "RightRebar125"
        Me.RightRebar125.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar125.TabIndex = 0
        '
        'TopRebar124
        '
        Me.TopRebar124.CommandManager = Me.MainCommandManager
        Me.TopRebar124.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar124.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar124.Name = "TopRebar124"
        Me.TopRebar124.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar124.TabIndex = 0
        '
        'LeftRebar124
        '
        Me.LeftRebar124.CommandManager = Me.MainCommandManager
        Me.LeftRebar124.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar124.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar124.Name = "LeftRebar124"
        Me.LeftRebar124.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar124.TabIndex = 0
        '
        'RightRebar124
        '
        Me.RightRebar124.CommandManager = Me.MainCommandManager
        Me.RightRebar124.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar124.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar124.Name = "RightRebar124"
        Me.RightRebar124.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar124.TabIndex = 0
        '
        'TopRebar123
        '
        Me.TopRebar123.CommandManager = Me.MainCommandManager
        Me.TopRebar123.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar123.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar123.Name = "TopRebar123"
        Me.TopRebar123.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar123.TabIndex = 0
        '
        'LeftRebar123
        '
        Me.LeftRebar123.CommandManager = Me.MainCommandManager
        Me.LeftRebar123.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar123.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar123.Name = "LeftRebar123"
        Me.LeftRebar123.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar123.TabIndex = 0
        '
        'RightRebar123
        '
        Me.RightRebar123.CommandManager = Me.MainCommandManager
        Me.RightRebar123.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar123.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar123.Name = "RightRebar123"
        Me.RightRebar123.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar123.TabIndex = 0
        '
        'TopRebar122
        '
        Me.TopRebar122.CommandManager = Me.MainCommandManager
        Me.TopRebar122.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar122.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar122.Name = "TopRebar122"
        Me.TopRebar122.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar122.TabIndex = 0
        '
        'LeftRebar122
        '
        Me.LeftRebar122.CommandManager = Me.MainCommandManager
        Me.LeftRebar122.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar122.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar122.Name = "LeftRebar122"
        Me.LeftRebar122.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar122.TabIndex = 0
        '
        'RightRebar122
        '
        Me.RightRebar122.CommandManager = Me.MainCommandManager
        Me.RightRebar122.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar122.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar122.Name = "RightRebar122"
        Me.RightRebar122.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar122.TabIndex = 0
        '
        'TopRebar121
        '
        Me.TopRebar121.CommandManager = Me.MainCommandManager
        Me.TopRebar121.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar121.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar121.Name = "TopRebar121"
        Me.TopRebar121.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar121.TabIndex = 0
        '
        'LeftRebar121
        '
        Me.LeftRebar121.CommandManager = Me.MainCommandManager
        Me.LeftRebar121.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar121.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar121.Name = "LeftRebar121"
        Me.LeftRebar121.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar121.TabIndex = 0
        '
        'RightRebar121
        '
        Me.RightRebar121.CommandManager = Me.MainCommandManager
        Me.RightRebar121.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar121.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar121.Name = "RightRebar121"
        Me.RightRebar121.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar121.TabIndex = 0
        '
        'TopRebar120
        '
        Me.TopRebar120.CommandManager = Me.MainCommandManager
        Me.TopRebar120.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar120.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar120.Name = "TopRebar120"
        Me.TopRebar120.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar120.TabIndex = 0
        '
        'LeftRebar120
        '
        Me.LeftRebar120.CommandManager = Me.MainCommandManager
        Me.LeftRebar120.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar120.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar120.Name = "LeftRebar120"
        Me.LeftRebar120.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar120.TabIndex = 0
        '
        'RightRebar120
        '
        Me.RightRebar120.CommandManager = Me.MainCommandManager
        Me.RightRebar120.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar120.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar120.Name = "RightRebar120"
        Me.RightRebar120.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar120.TabIndex = 0
        '
        'TopRebar119
        '
        Me.TopRebar119.CommandManager = Me.MainCommandManager
        Me.TopRebar119.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar119.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar119.Name = "TopRebar119"
        Me.TopRebar119.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar119.TabIndex = 0
        '
        'LeftRebar119
        '
        Me.LeftRebar119.CommandManager = Me.MainCommandManager
        Me.LeftRebar119.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar119.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar119.Name = "LeftRebar119"
        Me.LeftRebar119.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar119.TabIndex = 0
        '
        'RightRebar119
        '
        Me.RightRebar119.CommandManager = Me.MainCommandManager
        Me.RightRebar119.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar119.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar119.Name = "RightRebar119"
        Me.RightRebar119.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar119.TabIndex = 0
        '
        'TopRebar118
        '
        Me.TopRebar118.CommandManager = Me.MainCommandManager
        Me.TopRebar118.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar118.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar118.Name = "TopRebar118"
        Me.TopRebar118.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar118.TabIndex = 0
        '
        'LeftRebar118
        '
        Me.LeftRebar118.CommandManager = Me.MainCommandManager
        Me.LeftRebar118.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar118.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar118.Name = "LeftRebar118"
        Me.LeftRebar118.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar118.TabIndex = 0
        '
        'RightRebar118
        '
        Me.RightRebar118.CommandManager = Me.MainCommandManager
        Me.RightRebar118.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar118.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar118.Name = "RightRebar118"
        Me.RightRebar118.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar118.TabIndex = 0
        '
        'TopRebar117
        '
        Me.TopRebar117.CommandManager = Me.MainCommandManager
        Me.TopRebar117.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar117.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar117.Name = "TopRebar117"
        Me.TopRebar117.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar117.TabIndex = 0
        '
        'LeftRebar117
        '
        Me.LeftRebar117.CommandManager = Me.MainCommandManager
        Me.LeftRebar117.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar117.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar117.Name = "LeftRebar117"
        Me.LeftRebar117.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar117.TabIndex = 0
        '
        'RightRebar117
        '
        Me.RightRebar117.CommandManager = Me.MainCommandManager
        Me.RightRebar117.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar117.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar117.Name = "RightRebar117"
        Me.RightRebar117.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar117.TabIndex = 0
        '
        'TopRebar116
        '
        Me.TopRebar116.CommandManager = Me.MainCommandManager
        Me.TopRebar116.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar116.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar116.Name = "TopRebar116"
        Me.TopRebar116.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar116.TabIndex = 0
        '
        'LeftRebar116
        '
        Me.LeftRebar116.CommandManager = Me.MainCommandManager
        Me.LeftRebar116.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar116.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar116.Name = "LeftRebar116"
        Me.LeftRebar116.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar116.TabIndex = 0
        '
        'RightRebar116
        '
        Me.RightRebar116.CommandManager = Me.MainCommandManager
        Me.RightRebar116.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar116.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar116.Name = "RightRebar116"
        Me.RightRebar116.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar116.TabIndex = 0
        '
        'TopRebar115
        '
        Me.TopRebar115.CommandManager = Me.MainCommandManager
        Me.TopRebar115.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar115.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar115.Name = "TopRebar115"
        Me.TopRebar115.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar115.TabIndex = 0
        '
        'LeftRebar115
        '
        Me.LeftRebar115.CommandManager = Me.MainCommandManager
        Me.LeftRebar115.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar115.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar115.Name = "LeftRebar115"
        Me.LeftRebar115.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar115.TabIndex = 0
        '
        'RightRebar115
        '
        Me.RightRebar115.CommandManager = Me.MainCommandManager
        Me.RightRebar115.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar115.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar115.Name = "RightRebar115"
        Me.RightRebar115.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar115.TabIndex = 0
        '
        'TopRebar114
        '
        Me.TopRebar114.CommandManager = Me.MainCommandManager
        Me.TopRebar114.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar114.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar114.Name = "TopRebar114"
        Me.TopRebar114.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar114.TabIndex = 0
        '
        'LeftRebar114
        '
        Me.LeftRebar114.CommandManager = Me.MainCommandManager
        Me.LeftRebar114.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar114.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar114.Name = "LeftRebar114"
        Me.LeftRebar114.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar114.TabIndex = 0
        '
        'RightRebar114
        '
        Me.RightRebar114.CommandManager = Me.MainCommandManager
        Me.RightRebar114.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar114.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar114.Name = "RightRebar114"
        Me.RightRebar114.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar114.TabIndex = 0
        '
        'TopRebar113
        '
        Me.TopRebar113.CommandManager = Me.MainCommandManager
        Me.TopRebar113.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar113.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar113.Name = "TopRebar113"
        Me.TopRebar113.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar113.TabIndex = 0
        '
        'LeftRebar113
        '
        Me.LeftRebar113.CommandManager = Me.MainCommandManager
        Me.LeftRebar113.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar113.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar113.Name = "LeftRebar113"
        Me.LeftRebar113.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar113.TabIndex = 0
        '
        'RightRebar113
        '
        Me.RightRebar113.CommandManager = Me.MainCommandManager
        Me.RightRebar113.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar113.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar113.Name = "RightRebar113"
        Me.RightRebar113.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar113.TabIndex = 0
        '
        'TopRebar112
        '
        Me.TopRebar112.CommandManager = Me.MainCommandManager
        Me.TopRebar112.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar112.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar112.Name = "TopRebar112"
        Me.TopRebar112.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar112.TabIndex = 0
        '
        'LeftRebar112
        '
        Me.LeftRebar112.CommandManager = Me.MainCommandManager
        Me.LeftRebar112.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar112.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar112.Name = "LeftRebar112"
        Me.LeftRebar112.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar112.TabIndex = 0
        '
        'RightRebar112
        '
        Me.RightRebar112.CommandManager = Me.MainCommandManager
        Me.RightRebar112.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar112.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar112.Name = "RightRebar112"
        Me.RightRebar112.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar112.TabIndex = 0
        '
        'TopRebar111
        '
        Me.TopRebar111.CommandManager = Me.MainCommandManager
        Me.TopRebar111.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar111.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar111.Name = "TopRebar111"
        Me.TopRebar111.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar111.TabIndex = 0
        '
        'LeftRebar111
        '
        Me.LeftRebar111.CommandManager = Me.MainCommandManager
        Me.LeftRebar111.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar111.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar111.Name = "LeftRebar111"
        Me.LeftRebar111.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar111.TabIndex = 0
        '
        'RightRebar111
        '
        Me.RightRebar111.CommandManager = Me.MainCommandManager
        Me.RightRebar111.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar111.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar111.Name = "RightRebar111"
        Me.RightRebar111.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar111.TabIndex = 0
        '
        'TopRebar110
        '
        Me.TopRebar110.CommandManager = Me.MainCommandManager
        Me.TopRebar110.Dock = System.Windows.Forms.DockStyle.Top
    End Sub

#End Region

End Class
