Namespace Forms.Panes
Partial Public Class InventoryOwnerPane
    Inherits GenericPane

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'LeftRebar24
        '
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
        Me.LeftRebar9.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar9.TabIndex = 0
        '
        'RightRebar9
        '
        Me.RightRebar9.CommandManager = Me.MainCommandManager
        Me.RightRebar9.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar9.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar9.Name = "RightRebar9"
        Me.RightRebar9.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar9.TabIndex = 0
        '
        'TopRebar8
        '
        Me.TopRebar8.CommandManager = Me.MainCommandManager
        Me.TopRebar8.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar8.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar8.Name = "TopRebar8"
        Me.TopRebar8.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar8.TabIndex = 0
        '
        'LeftRebar8
        '
        Me.LeftRebar8.CommandManager = Me.MainCommandManager
        Me.LeftRebar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar8.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar8.Name = "LeftRebar8"
        Me.LeftRebar8.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar8.TabIndex = 0
        '
        'RightRebar8
        '
        Me.RightRebar8.CommandManager = Me.MainCommandManager
        Me.RightRebar8.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar8.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar8.Name = "RightRebar8"
        Me.RightRebar8.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar8.TabIndex = 0
        '
        'TopRebar7
        '
        Me.TopRebar7.CommandManager = Me.MainCommandManager
        Me.TopRebar7.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar7.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar7.Name = "TopRebar7"
        Me.TopRebar7.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar7.TabIndex = 0
        '
        'LeftRebar7
        '
        Me.LeftRebar7.CommandManager = Me.MainCommandManager
        Me.LeftRebar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar7.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar7.Name = "LeftRebar7"
        Me.LeftRebar7.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar7.TabIndex = 0
        '
        'RightRebar7
        '
        Me.RightRebar7.CommandManager = Me.MainCommandManager
        Me.RightRebar7.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar7.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar7.Name = "RightRebar7"
        Me.RightRebar7.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar7.TabIndex = 0
        '
        'TopRebar6
        '
        Me.TopRebar6.CommandManager = Me.MainCommandManager
        Me.TopRebar6.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar6.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar6.Name = "TopRebar6"
        Me.TopRebar6.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar6.TabIndex = 0
        '
        'LeftRebar6
        '
        Me.LeftRebar6.CommandManager = Me.MainCommandManager
        Me.LeftRebar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar6.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar6.Name = "LeftRebar6"
        Me.LeftRebar6.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar6.TabIndex = 0
        '
        'RightRebar6
        '
        Me.RightRebar6.CommandManager = Me.MainCommandManager
        Me.RightRebar6.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar6.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar6.Name = "RightRebar6"
        Me.RightRebar6.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar6.TabIndex = 0
        '
        'TopRebar5
        '
        Me.TopRebar5.CommandManager = Me.MainCommandManager
        Me.TopRebar5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar5.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar5.Name = "TopRebar5"
        Me.TopRebar5.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar5.TabIndex = 0
        '
        'LeftRebar5
        '
        Me.LeftRebar5.CommandManager = Me.MainCommandManager
        Me.LeftRebar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar5.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar5.Name = "LeftRebar5"
        Me.LeftRebar5.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar5.TabIndex = 0
        '
        'RightRebar5
        '
        Me.RightRebar5.CommandManager = Me.MainCommandManager
        Me.RightRebar5.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar5.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar5.Name = "RightRebar5"
        Me.RightRebar5.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar5.TabIndex = 0
        '
        'TopRebar4
        '
        Me.TopRebar4.CommandManager = Me.MainCommandManager
        Me.TopRebar4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar4.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar4.Name = "TopRebar4"
        Me.TopRebar4.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar4.TabIndex = 0
        '
        'LeftRebar4
        '
        Me.LeftRebar4.CommandManager = Me.MainCommandManager
        Me.LeftRebar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar4.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar4.Name = "LeftRebar4"
        Me.LeftRebar4.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar4.TabIndex = 0
        '
        'RightRebar4
        '
        Me.RightRebar4.CommandManager = Me.MainCommandManager
        Me.RightRebar4.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar4.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar4.Name = "RightRebar4"
        Me.RightRebar4.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar4.TabIndex = 0
        '
        'TopRebar3
        '
        Me.TopRebar3.CommandManager = Me.MainCommandManager
        Me.TopRebar3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar3.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar3.Name = "TopRebar3"
        Me.TopRebar3.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar3.TabIndex = 0
        '
        'LeftRebar3
        '
        Me.LeftRebar3.CommandManager = Me.MainCommandManager
        Me.LeftRebar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar3.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar3.Name = "LeftRebar3"
        Me.LeftRebar3.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar3.TabIndex = 0
        '
        'RightRebar3
        '
        Me.RightRebar3.CommandManager = Me.MainCommandManager
        Me.RightRebar3.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar3.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar3.Name = "RightRebar3"
        Me.RightRebar3.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar3.TabIndex = 0
        '
        'TopRebar2
        '
        Me.TopRebar2.CommandManager = Me.MainCommandManager
        Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar2.Name = "TopRebar2"
        Me.TopRebar2.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar2.TabIndex = 0
        '
        'LeftRebar2
        '
        Me.LeftRebar2.CommandManager = Me.MainCommandManager
        Me.LeftRebar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar2.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar2.Name = "LeftRebar2"
        Me.LeftRebar2.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar2.TabIndex = 0
        '
        'RightRebar2
        '
        Me.RightRebar2.CommandManager = Me.MainCommandManager
        Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar2.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar2.Name = "RightRebar2"
        Me.RightRebar2.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar2.TabIndex = 0
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'InventoryOwnerPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.NameEditBox
        Me.Name = "InventoryOwnerPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(760, 552)
        Me.Title = "Account"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.UiTabOwnerData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabOwnerData.ResumeLayout(False)
        Me.UiTabPageGeneral.ResumeLayout(False)
        Me.PanelOwnerShippingAndBilingAddresses.ResumeLayout(False)
        Me.SippAndBillDataPanel.ResumeLayout(False)
        CType(Me.UiGroupBoxBillingAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBoxBillingAddress.ResumeLayout(False)
        CType(Me.UiGroupBoxShippingAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBoxShippingAddress.ResumeLayout(False)
        CType(Me.UiGroupBoxGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBoxGeneral.ResumeLayout(False)
        Me.UiTabPageDetails.ResumeLayout(False)
        Me.PanelOwnerAliases.ResumeLayout(False)
        CType(Me.UiGroupBoxAliases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBoxAliases.ResumeLayout(False)
        CType(Me.DataGridAliase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBoxDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBoxDetails.ResumeLayout(False)
        Me.UiTabPagePricingAndWarehouses.ResumeLayout(False)
        Me.PanelWarehousesDefinition.ResumeLayout(False)
        Me.UiTabPageHistoryAndGeneralInfo.ResumeLayout(False)
        Me.PanelGeneralInfo.ResumeLayout(False)
        CType(Me.UiGroupBoxGeneralInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBoxGeneralInformation.ResumeLayout(False)
        Me.PricingTabPage.ResumeLayout(False)
        CType(Me.DataGridPricesList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FinancialTabPage.ResumeLayout(False)
        Me.FinancialPanel.ResumeLayout(False)
        CType(Me.PricingGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PricingGroupBox.ResumeLayout(False)
        Me.CountersUiTabPage.ResumeLayout(False)
        Me.CountersPanel.ResumeLayout(False)
        CType(Me.CountersDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarInventoryOwner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.TopRebar33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
