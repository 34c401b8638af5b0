Namespace Forms.Panes
Partial Public Class InventoryManagementPane
    Inherits GenericPane

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'TopRebar41
        '
        Me.TopRebar41.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar41.Name = "TopRebar41"
        Me.TopRebar41.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar41.TabIndex = 0
        '
        'LeftRebar41
        '
        Me.LeftRebar41.CommandManager = Me.MainCommandManager
        Me.LeftRebar41.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar41.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar41.Name = "LeftRebar41"
        Me.LeftRebar41.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar41.TabIndex = 0
        '
        'RightRebar41
        '
        Me.RightRebar41.CommandManager = Me.MainCommandManager
        Me.RightRebar41.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar41.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar41.Name = "RightRebar41"
        Me.RightRebar41.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar41.TabIndex = 0
        '
        'TopRebar40
        '
        Me.TopRebar40.CommandManager = Me.MainCommandManager
        Me.TopRebar40.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar40.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar40.Name = "TopRebar40"
        Me.TopRebar40.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar40.TabIndex = 0
        '
        'LeftRebar40
        '
        Me.LeftRebar40.CommandManager = Me.MainCommandManager
        Me.LeftRebar40.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar40.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar40.Name = "LeftRebar40"
        Me.LeftRebar40.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar40.TabIndex = 0
        '
        'RightRebar40
        '
        Me.RightRebar40.CommandManager = Me.MainCommandManager
        Me.RightRebar40.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar40.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar40.Name = "RightRebar40"
        Me.RightRebar40.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar40.TabIndex = 0
        '
        'TopRebar39
        '
        Me.TopRebar39.CommandManager = Me.MainCommandManager
        Me.TopRebar39.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar39.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar39.Name = "TopRebar39"
        Me.TopRebar39.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar39.TabIndex = 0
        '
        'LeftRebar39
        '
        Me.LeftRebar39.CommandManager = Me.MainCommandManager
        Me.LeftRebar39.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar39.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar39.Name = "LeftRebar39"
        Me.LeftRebar39.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar39.TabIndex = 0
        '
        'RightRebar39
        '
        Me.RightRebar39.CommandManager = Me.MainCommandManager
        Me.RightRebar39.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar39.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar39.Name = "RightRebar39"
        Me.RightRebar39.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar39.TabIndex = 0
        '
        'TopRebar38
        '
        Me.TopRebar38.CommandManager = Me.MainCommandManager
        Me.TopRebar38.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar38.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar38.Name = "TopRebar38"
        Me.TopRebar38.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar38.TabIndex = 0
        '
        'LeftRebar38
        '
        Me.LeftRebar38.CommandManager = Me.MainCommandManager
        Me.LeftRebar38.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar38.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar38.Name = "LeftRebar38"
        Me.LeftRebar38.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar38.TabIndex = 0
        '
        'RightRebar38
        '
        Me.RightRebar38.CommandManager = Me.MainCommandManager
        Me.RightRebar38.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar38.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar38.Name = "RightRebar38"
        Me.RightRebar38.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar38.TabIndex = 0
        '
        'TopRebar37
        '
        Me.TopRebar37.CommandManager = Me.MainCommandManager
        Me.TopRebar37.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar37.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar37.Name = "TopRebar37"
        Me.TopRebar37.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar37.TabIndex = 0
        '
        'LeftRebar37
        '
        Me.LeftRebar37.CommandManager = Me.MainCommandManager
        Me.LeftRebar37.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar37.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar37.Name = "LeftRebar37"
        Me.LeftRebar37.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar37.TabIndex = 0
        '
        'RightRebar37
        '
        Me.RightRebar37.CommandManager = Me.MainCommandManager
        Me.RightRebar37.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar37.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar37.Name = "RightRebar37"
        Me.RightRebar37.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar37.TabIndex = 0
        '
        'TopRebar36
        '
        Me.TopRebar36.CommandManager = Me.MainCommandManager
        Me.TopRebar36.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar36.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar36.Name = "TopRebar36"
        Me.TopRebar36.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar36.TabIndex = 0
        '
        'LeftRebar36
        '
        Me.LeftRebar36.CommandManager = Me.MainCommandManager
        Me.LeftRebar36.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar36.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar36.Name = "LeftRebar36"
        Me.LeftRebar36.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar36.TabIndex = 0
        '
        'RightRebar36
        '
        Me.RightRebar36.CommandManager = Me.MainCommandManager
        Me.RightRebar36.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar36.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar36.Name = "RightRebar36"
        Me.RightRebar36.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar36.TabIndex = 0
        '
        'TopRebar35
        '
        Me.TopRebar35.CommandManager = Me.MainCommandManager
        Me.TopRebar35.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar35.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar35.Name = "TopRebar35"
        Me.TopRebar35.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar35.TabIndex = 0
        '
        'LeftRebar35
        '
        Me.LeftRebar35.CommandManager = Me.MainCommandManager
        Me.LeftRebar35.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar35.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar35.Name = "LeftRebar35"
        Me.LeftRebar35.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar35.TabIndex = 0
        '
        'RightRebar35
        '
        Me.RightRebar35.CommandManager = Me.MainCommandManager
        Me.RightRebar35.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar35.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar35.Name = "RightRebar35"
        Me.RightRebar35.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar35.TabIndex = 0
        '
        'TopRebar34
        '
        Me.TopRebar34.CommandManager = Me.MainCommandManager
        Me.TopRebar34.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar34.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar34.Name = "TopRebar34"
        Me.TopRebar34.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar34.TabIndex = 0
        '
        'LeftRebar34
        '
        Me.LeftRebar34.CommandManager = Me.MainCommandManager
        Me.LeftRebar34.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar34.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar34.Name = "LeftRebar34"
        Me.LeftRebar34.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar34.TabIndex = 0
        '
        'RightRebar34
        '
        Me.RightRebar34.CommandManager = Me.MainCommandManager
        Me.RightRebar34.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar34.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar34.Name = "RightRebar34"
        Me.RightRebar34.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar34.TabIndex = 0
        '
        'TopRebar33
        '
        Me.TopRebar33.CommandManager = Me.MainCommandManager
        Me.TopRebar33.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar33.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar33.Name = "TopRebar33"
        Me.TopRebar33.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar33.TabIndex = 0
        '
        'LeftRebar33
        '
        Me.LeftRebar33.CommandManager = Me.MainCommandManager
        Me.LeftRebar33.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar33.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar33.Name = "LeftRebar33"
        Me.LeftRebar33.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar33.TabIndex = 0
        '
        'RightRebar33
        '
        Me.RightRebar33.CommandManager = Me.MainCommandManager
        Me.RightRebar33.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar33.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar33.Name = "RightRebar33"
        Me.RightRebar33.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar33.TabIndex = 0
        '
        'TopRebar32
        '
        Me.TopRebar32.CommandManager = Me.MainCommandManager
        Me.TopRebar32.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar32.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar32.Name = "TopRebar32"
        Me.TopRebar32.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar32.TabIndex = 0
        '
        'LeftRebar32
        '
        Me.LeftRebar32.CommandManager = Me.MainCommandManager
        Me.LeftRebar32.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar32.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar32.Name = "LeftRebar32"
        Me.LeftRebar32.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar32.TabIndex = 0
        '
        'RightRebar32
        '
        Me.RightRebar32.CommandManager = Me.MainCommandManager
        Me.RightRebar32.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar32.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar32.Name = "RightRebar32"
        Me.RightRebar32.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar32.TabIndex = 0
        '
        'TopRebar31
        '
        Me.TopRebar31.CommandManager = Me.MainCommandManager
        Me.TopRebar31.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar31.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar31.Name = "TopRebar31"
        Me.TopRebar31.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar31.TabIndex = 0
        '
        'LeftRebar31
        '
        Me.LeftRebar31.CommandManager = Me.MainCommandManager
        Me.LeftRebar31.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar31.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar31.Name = "LeftRebar31"
        Me.LeftRebar31.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar31.TabIndex = 0
        '
        'RightRebar31
        '
        Me.RightRebar31.CommandManager = Me.MainCommandManager
        Me.RightRebar31.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar31.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar31.Name = "RightRebar31"
        Me.RightRebar31.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar31.TabIndex = 0
        '
        'TopRebar30
        '
        Me.TopRebar30.CommandManager = Me.MainCommandManager
        Me.TopRebar30.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar30.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar30.Name = "TopRebar30"
        Me.TopRebar30.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar30.TabIndex = 0
        '
        'LeftRebar30
        '
        Me.LeftRebar30.CommandManager = Me.MainCommandManager
        Me.LeftRebar30.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar30.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar30.Name = "LeftRebar30"
        Me.LeftRebar30.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar30.TabIndex = 0
        '
        'RightRebar30
        '
        Me.RightRebar30.CommandManager = Me.MainCommandManager
        Me.RightRebar30.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar30.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar30.Name = "RightRebar30"
        Me.RightRebar30.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar30.TabIndex = 0
        '
        'TopRebar29
        '
        Me.TopRebar29.CommandManager = Me.MainCommandManager
        Me.TopRebar29.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar29.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar29.Name = "TopRebar29"
        Me.TopRebar29.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar29.TabIndex = 0
        '
        'LeftRebar29
        '
        Me.LeftRebar29.CommandManager = Me.MainCommandManager
        Me.LeftRebar29.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar29.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar29.Name = "LeftRebar29"
        Me.LeftRebar29.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar29.TabIndex = 0
        '
        'RightRebar29
        '
        Me.RightRebar29.CommandManager = Me.MainCommandManager
        Me.RightRebar29.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar29.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar29.Name = "RightRebar29"
        Me.RightRebar29.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar29.TabIndex = 0
        '
        'TopRebar28
        '
        Me.TopRebar28.CommandManager = Me.MainCommandManager
        Me.TopRebar28.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar28.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar28.Name = "TopRebar28"
        Me.TopRebar28.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar28.TabIndex = 0
        '
        'LeftRebar28
        '
        Me.LeftRebar28.CommandManager = Me.MainCommandManager
        Me.LeftRebar28.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar28.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar28.Name = "LeftRebar28"
        Me.LeftRebar28.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar28.TabIndex = 0
        '
        'RightRebar28
        '
        Me.RightRebar28.CommandManager = Me.MainCommandManager
        Me.RightRebar28.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar28.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar28.Name = "RightRebar28"
        Me.RightRebar28.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar28.TabIndex = 0
        '
        'TopRebar27
        '
        Me.TopRebar27.CommandManager = Me.MainCommandManager
        Me.TopRebar27.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar27.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar27.Name = "TopRebar27"
        Me.TopRebar27.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar27.TabIndex = 0
        '
        'LeftRebar27
        '
        Me.LeftRebar27.CommandManager = Me.MainCommandManager
        Me.LeftRebar27.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar27.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar27.Name = "LeftRebar27"
        Me.LeftRebar27.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar27.TabIndex = 0
        '
        'RightRebar27
        '
        Me.RightRebar27.CommandManager = Me.MainCommandManager
        Me.RightRebar27.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar27.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar27.Name = "RightRebar27"
        Me.RightRebar27.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar27.TabIndex = 0
        '
        'TopRebar26
        '
        Me.TopRebar26.CommandManager = Me.MainCommandManager
        Me.TopRebar26.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar26.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar26.Name = "TopRebar26"
        Me.TopRebar26.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar26.TabIndex = 0
        '
        'LeftRebar26
        '
        Me.LeftRebar26.CommandManager = Me.MainCommandManager
        Me.LeftRebar26.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar26.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar26.Name = "LeftRebar26"
        Me.LeftRebar26.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar26.TabIndex = 0
        '
        'RightRebar26
        '
        Me.RightRebar26.CommandManager = Me.MainCommandManager
        Me.RightRebar26.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar26.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar26.Name = "RightRebar26"
        Me.RightRebar26.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar26.TabIndex = 0
        '
        'TopRebar25
        '
        Me.TopRebar25.CommandManager = Me.MainCommandManager
        Me.TopRebar25.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar25.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar25.Name = "TopRebar25"
        Me.TopRebar25.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar25.TabIndex = 0
        '
        'LeftRebar25
        '
        Me.LeftRebar25.CommandManager = Me.MainCommandManager
        Me.LeftRebar25.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar25.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar25.Name = "LeftRebar25"
        Me.LeftRebar25.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar25.TabIndex = 0
        '
        'RightRebar25
        '
        Me.RightRebar25.CommandManager = Me.MainCommandManager
        Me.RightRebar25.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar25.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar25.Name = "RightRebar25"
        Me.RightRebar25.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar25.TabIndex = 0
        '
        'TopRebar24
        '
        Me.TopRebar24.CommandManager = Me.MainCommandManager
        Me.TopRebar24.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar24.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar24.Name = "TopRebar24"
        Me.TopRebar24.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar24.TabIndex = 0
        '
        'LeftRebar24
        '
        Me.LeftRebar24.CommandManager = Me.MainCommandManager
        Me.LeftRebar24.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar24.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar24.Name = "LeftRebar24"
        Me.LeftRebar24.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar24.TabIndex = 0
        '
        'RightRebar24
        '
        Me.RightRebar24.CommandManager = Me.MainCommandManager
        Me.RightRebar24.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar24.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar24.Name = "RightRebar24"
        Me.RightRebar24.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar24.TabIndex = 0
        '
        'TopRebar23
        '
        Me.TopRebar23.CommandManager = Me.MainCommandManager
        Me.TopRebar23.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar23.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar23.Name = "TopRebar23"
        Me.TopRebar23.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar23.TabIndex = 0
        '
        'LeftRebar23
        '
        Me.LeftRebar23.CommandManager = Me.MainCommandManager
        Me.LeftRebar23.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar23.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar23.Name = "LeftRebar23"
        Me.LeftRebar23.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar23.TabIndex = 0
        '
        'RightRebar23
        '
        Me.RightRebar23.CommandManager = Me.MainCommandManager
        Me.RightRebar23.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar23.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar23.Name = "RightRebar23"
        Me.RightRebar23.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar23.TabIndex = 0
        '
        'TopRebar22
        '
        Me.TopRebar22.CommandManager = Me.MainCommandManager
        Me.TopRebar22.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar22.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar22.Name = "TopRebar22"
        Me.TopRebar22.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar22.TabIndex = 0
        '
        'LeftRebar22
        '
        Me.LeftRebar22.CommandManager = Me.MainCommandManager
        Me.LeftRebar22.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar22.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar22.Name = "LeftRebar22"
        Me.LeftRebar22.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar22.TabIndex = 0
        '
        'RightRebar22
        '
        Me.RightRebar22.CommandManager = Me.MainCommandManager
        Me.RightRebar22.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar22.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar22.Name = "RightRebar22"
        Me.RightRebar22.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar22.TabIndex = 0
        '
        'TopRebar21
        '
        Me.TopRebar21.CommandManager = Me.MainCommandManager
        Me.TopRebar21.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar21.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar21.Name = "TopRebar21"
        Me.TopRebar21.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar21.TabIndex = 0
        '
        'LeftRebar21
        '
        Me.LeftRebar21.CommandManager = Me.MainCommandManager
        Me.LeftRebar21.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar21.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar21.Name = "LeftRebar21"
        Me.LeftRebar21.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar21.TabIndex = 0
        '
        'RightRebar21
        '
        Me.RightRebar21.CommandManager = Me.MainCommandManager
        Me.RightRebar21.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar21.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar21.Name = "RightRebar21"
        Me.RightRebar21.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar21.TabIndex = 0
        '
        'TopRebar20
        '
        Me.TopRebar20.CommandManager = Me.MainCommandManager
        Me.TopRebar20.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar20.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar20.Name = "TopRebar20"
        Me.TopRebar20.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar20.TabIndex = 0
        '
        'LeftRebar20
        '
        Me.LeftRebar20.CommandManager = Me.MainCommandManager
        Me.LeftRebar20.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar20.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar20.Name = "LeftRebar20"
        Me.LeftRebar20.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar20.TabIndex = 0
        '
        'RightRebar20
        '
        Me.RightRebar20.CommandManager = Me.MainCommandManager
        Me.RightRebar20.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar20.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar20.Name = "RightRebar20"
        Me.RightRebar20.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar20.TabIndex = 0
        '
        'TopRebar19
        '
        Me.TopRebar19.CommandManager = Me.MainCommandManager
        Me.TopRebar19.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar19.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar19.Name = "TopRebar19"
        Me.TopRebar19.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar19.TabIndex = 0
        '
        'LeftRebar19
        '
        Me.LeftRebar19.CommandManager = Me.MainCommandManager
        Me.LeftRebar19.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar19.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar19.Name = "LeftRebar19"
        Me.LeftRebar19.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar19.TabIndex = 0
        '
        'RightRebar19
        '
        Me.RightRebar19.CommandManager = Me.MainCommandManager
        Me.RightRebar19.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar19.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar19.Name = "RightRebar19"
        Me.RightRebar19.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar19.TabIndex = 0
        '
        'TopRebar18
        '
        Me.TopRebar18.CommandManager = Me.MainCommandManager
        Me.TopRebar18.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar18.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar18.Name = "TopRebar18"
        Me.TopRebar18.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar18.TabIndex = 0
        '
        'LeftRebar18
        '
        Me.LeftRebar18.CommandManager = Me.MainCommandManager
        Me.LeftRebar18.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar18.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar18.Name = "LeftRebar18"
        Me.LeftRebar18.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar18.TabIndex = 0
        '
        'RightRebar18
        '
        Me.RightRebar18.CommandManager = Me.MainCommandManager
        Me.RightRebar18.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar18.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar18.Name = "RightRebar18"
        Me.RightRebar18.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar18.TabIndex = 0
        '
        'TopRebar17
        '
        Me.TopRebar17.CommandManager = Me.MainCommandManager
        Me.TopRebar17.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar17.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar17.Name = "TopRebar17"
        Me.TopRebar17.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar17.TabIndex = 0
        '
        'LeftRebar17
        '
        Me.LeftRebar17.CommandManager = Me.MainCommandManager
        Me.LeftRebar17.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar17.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar17.Name = "LeftRebar17"
        Me.LeftRebar17.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar17.TabIndex = 0
        '
        'RightRebar17
        '
        Me.RightRebar17.CommandManager = Me.MainCommandManager
        Me.RightRebar17.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar17.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar17.Name = "RightRebar17"
        Me.RightRebar17.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar17.TabIndex = 0
        '
        'TopRebar16
        '
        Me.TopRebar16.CommandManager = Me.MainCommandManager
        Me.TopRebar16.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar16.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar16.Name = "TopRebar16"
        Me.TopRebar16.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar16.TabIndex = 0
        '
        'LeftRebar16
        '
        Me.LeftRebar16.CommandManager = Me.MainCommandManager
        Me.LeftRebar16.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar16.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar16.Name = "LeftRebar16"
        Me.LeftRebar16.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar16.TabIndex = 0
        '
        'RightRebar16
        '
        Me.RightRebar16.CommandManager = Me.MainCommandManager
        Me.RightRebar16.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar16.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar16.Name = "RightRebar16"
        Me.RightRebar16.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar16.TabIndex = 0
        '
        'TopRebar15
        '
        Me.TopRebar15.CommandManager = Me.MainCommandManager
        Me.TopRebar15.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar15.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar15.Name = "TopRebar15"
        Me.TopRebar15.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar15.TabIndex = 0
        '
        'LeftRebar15
        '
        Me.LeftRebar15.CommandManager = Me.MainCommandManager
        Me.LeftRebar15.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar15.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar15.Name = "LeftRebar15"
        Me.LeftRebar15.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar15.TabIndex = 0
        '
        'RightRebar15
        '
        Me.RightRebar15.CommandManager = Me.MainCommandManager
        Me.RightRebar15.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar15.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar15.Name = "RightRebar15"
        Me.RightRebar15.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar15.TabIndex = 0
        '
        'TopRebar14
        '
        Me.TopRebar14.CommandManager = Me.MainCommandManager
        Me.TopRebar14.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar14.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar14.Name = "TopRebar14"
        Me.TopRebar14.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar14.TabIndex = 0
        '
        'LeftRebar14
        '
        Me.LeftRebar14.CommandManager = Me.MainCommandManager
        Me.LeftRebar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar14.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar14.Name = "LeftRebar14"
        Me.LeftRebar14.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar14.TabIndex = 0
        '
        'RightRebar14
        '
        Me.RightRebar14.CommandManager = Me.MainCommandManager
        Me.RightRebar14.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar14.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar14.Name = "RightRebar14"
        Me.RightRebar14.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar14.TabIndex = 0
        '
        'TopRebar13
        '
        Me.TopRebar13.CommandManager = Me.MainCommandManager
        Me.TopRebar13.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar13.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar13.Name = "TopRebar13"
        Me.TopRebar13.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar13.TabIndex = 0
        '
        'LeftRebar13
        '
        Me.LeftRebar13.CommandManager = Me.MainCommandManager
        Me.LeftRebar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar13.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar13.Name = "LeftRebar13"
        Me.LeftRebar13.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar13.TabIndex = 0
        '
        'RightRebar13
        '
        Me.RightRebar13.CommandManager = Me.MainCommandManager
        Me.RightRebar13.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar13.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar13.Name = "RightRebar13"
        Me.RightRebar13.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar13.TabIndex = 0
        '
        'TopRebar12
        '
        Me.TopRebar12.CommandManager = Me.MainCommandManager
        Me.TopRebar12.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar12.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar12.Name = "TopRebar12"
        Me.TopRebar12.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar12.TabIndex = 0
        '
        'LeftRebar12
        '
        Me.LeftRebar12.CommandManager = Me.MainCommandManager
        Me.LeftRebar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar12.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar12.Name = "LeftRebar12"
        Me.LeftRebar12.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar12.TabIndex = 0
        '
        'RightRebar12
        '
        Me.RightRebar12.CommandManager = Me.MainCommandManager
        Me.RightRebar12.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar12.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar12.Name = "RightRebar12"
        Me.RightRebar12.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar12.TabIndex = 0
        '
        'TopRebar11
        '
        Me.TopRebar11.CommandManager = Me.MainCommandManager
        Me.TopRebar11.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar11.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar11.Name = "TopRebar11"
        Me.TopRebar11.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar11.TabIndex = 0
        '
        'LeftRebar11
        '
        Me.LeftRebar11.CommandManager = Me.MainCommandManager
        Me.LeftRebar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar11.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar11.Name = "LeftRebar11"
        Me.LeftRebar11.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar11.TabIndex = 0
        '
        'RightRebar11
        '
        Me.RightRebar11.CommandManager = Me.MainCommandManager
        Me.RightRebar11.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar11.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar11.Name = "RightRebar11"
        Me.RightRebar11.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar11.TabIndex = 0
        '
        'TopRebar10
        '
        Me.TopRebar10.CommandManager = Me.MainCommandManager
        Me.TopRebar10.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar10.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar10.Name = "TopRebar10"
        Me.TopRebar10.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar10.TabIndex = 0
        '
        'LeftRebar10
        '
        Me.LeftRebar10.CommandManager = Me.MainCommandManager
        Me.LeftRebar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar10.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar10.Name = "LeftRebar10"
        Me.LeftRebar10.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar10.TabIndex = 0
        '
        'RightRebar10
        '
        Me.RightRebar10.CommandManager = Me.MainCommandManager
        Me.RightRebar10.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar10.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar10.Name = "RightRebar10"
        Me.RightRebar10.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar10.TabIndex = 0
        '
        'TopRebar9
        '
        Me.TopRebar9.CommandManager = Me.MainCommandManager
        Me.TopRebar9.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar9.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar9.Name = "TopRebar9"
        Me.TopRebar9.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar9.TabIndex = 0
        '
        'LeftRebar9
        '
        Me.LeftRebar9.CommandManager = Me.MainCommandManager
        Me.LeftRebar9.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar9.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar9.Name = "LeftRebar9"
    End Sub

#End Region
End Class
End Namespace
