Partial Class MainAppForm
    Inherits Obtavo.Windows.TaskForm
    Implements Obtavo.Common.IProgrssBarIndicator


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'TopRebar110
        '
        TopRebar110.Location = New System.Drawing.Point(0, 0)
        TopRebar110.Name = "TopRebar110"
        TopRebar110.Size = New System.Drawing.Size(0, 0)
        TopRebar110.TabIndex = 0
        '
        'LeftRebar110
        '
        LeftRebar110.CommandManager = Me.MainCommandManager
        LeftRebar110.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar110.Location = New System.Drawing.Point(0, 0)
        LeftRebar110.Name = "LeftRebar110"
        LeftRebar110.Size = New System.Drawing.Size(0, 0)
        LeftRebar110.TabIndex = 0
        '
        'RightRebar110
        '
        RightRebar110.CommandManager = Me.MainCommandManager
        RightRebar110.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar110.Location = New System.Drawing.Point(0, 0)
        RightRebar110.Name = "RightRebar110"
        RightRebar110.Size = New System.Drawing.Size(0, 0)
        RightRebar110.TabIndex = 0
        '
        'TopRebar109
        '
        TopRebar109.CommandManager = Me.MainCommandManager
        TopRebar109.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar109.Location = New System.Drawing.Point(0, 0)
        TopRebar109.Name = "TopRebar109"
        TopRebar109.Size = New System.Drawing.Size(0, 0)
        TopRebar109.TabIndex = 0
        '
        'LeftRebar109
        '
        LeftRebar109.CommandManager = Me.MainCommandManager
        LeftRebar109.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar109.Location = New System.Drawing.Point(0, 0)
        LeftRebar109.Name = "LeftRebar109"
        LeftRebar109.Size = New System.Drawing.Size(0, 0)
        LeftRebar109.TabIndex = 0
        '
        'RightRebar109
        '
        RightRebar109.CommandManager = Me.MainCommandManager
        RightRebar109.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar109.Location = New System.Drawing.Point(0, 0)
        RightRebar109.Name = "RightRebar109"
        RightRebar109.Size = New System.Drawing.Size(0, 0)
        RightRebar109.TabIndex = 0
        '
        'TopRebar108
        '
        TopRebar108.CommandManager = Me.MainCommandManager
        TopRebar108.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar108.Location = New System.Drawing.Point(0, 0)
        TopRebar108.Name = "TopRebar108"
        TopRebar108.Size = New System.Drawing.Size(0, 0)
        TopRebar108.TabIndex = 0
        '
        'LeftRebar108
        '
        LeftRebar108.CommandManager = Me.MainCommandManager
        LeftRebar108.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar108.Location = New System.Drawing.Point(0, 0)
        LeftRebar108.Name = "LeftRebar108"
        LeftRebar108.Size = New System.Drawing.Size(0, 0)
        LeftRebar108.TabIndex = 0
        '
        'RightRebar108
        '
        RightRebar108.CommandManager = Me.MainCommandManager
        RightRebar108.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar108.Location = New System.Drawing.Point(0, 0)
        RightRebar108.Name = "RightRebar108"
        RightRebar108.Size = New System.Drawing.Size(0, 0)
        RightRebar108.TabIndex = 0
        '
        'TopRebar107
        '
        TopRebar107.CommandManager = Me.MainCommandManager
        TopRebar107.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar107.Location = New System.Drawing.Point(0, 0)
        TopRebar107.Name = "TopRebar107"
        TopRebar107.Size = New System.Drawing.Size(0, 0)
        TopRebar107.TabIndex = 0
        '
        'LeftRebar107
        '
        LeftRebar107.CommandManager = Me.MainCommandManager
        LeftRebar107.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar107.Location = New System.Drawing.Point(0, 0)
        LeftRebar107.Name = "LeftRebar107"
        LeftRebar107.Size = New System.Drawing.Size(0, 0)
        LeftRebar107.TabIndex = 0
        '
        'RightRebar107
        '
        RightRebar107.CommandManager = Me.MainCommandManager
        RightRebar107.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar107.Location = New System.Drawing.Point(0, 0)
        RightRebar107.Name = "RightRebar107"
        RightRebar107.Size = New System.Drawing.Size(0, 0)
        RightRebar107.TabIndex = 0
        '
        'TopRebar106
        '
        TopRebar106.CommandManager = Me.MainCommandManager
        TopRebar106.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar106.Location = New System.Drawing.Point(0, 0)
        TopRebar106.Name = "TopRebar106"
        TopRebar106.Size = New System.Drawing.Size(0, 0)
        TopRebar106.TabIndex = 0
        '
        'LeftRebar106
        '
        LeftRebar106.CommandManager = Me.MainCommandManager
        LeftRebar106.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar106.Location = New System.Drawing.Point(0, 0)
        LeftRebar106.Name = "LeftRebar106"
        LeftRebar106.Size = New System.Drawing.Size(0, 0)
        LeftRebar106.TabIndex = 0
        '
        'RightRebar106
        '
        RightRebar106.CommandManager = Me.MainCommandManager
        RightRebar106.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar106.Location = New System.Drawing.Point(0, 0)
        RightRebar106.Name = "RightRebar106"
        RightRebar106.Size = New System.Drawing.Size(0, 0)
        RightRebar106.TabIndex = 0
        '
        'TopRebar105
        '
        TopRebar105.CommandManager = Me.MainCommandManager
        TopRebar105.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar105.Location = New System.Drawing.Point(0, 0)
        TopRebar105.Name = "TopRebar105"
        TopRebar105.Size = New System.Drawing.Size(0, 0)
        TopRebar105.TabIndex = 0
        '
        'LeftRebar105
        '
        LeftRebar105.CommandManager = Me.MainCommandManager
        LeftRebar105.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar105.Location = New System.Drawing.Point(0, 0)
        LeftRebar105.Name = "LeftRebar105"
        LeftRebar105.Size = New System.Drawing.Size(0, 0)
        LeftRebar105.TabIndex = 0
        '
        'RightRebar105
        '
        RightRebar105.CommandManager = Me.MainCommandManager
        RightRebar105.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar105.Location = New System.Drawing.Point(0, 0)
        RightRebar105.Name = "RightRebar105"
        RightRebar105.Size = New System.Drawing.Size(0, 0)
        RightRebar105.TabIndex = 0
        '
        'TopRebar104
        '
        TopRebar104.CommandManager = Me.MainCommandManager
        TopRebar104.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar104.Location = New System.Drawing.Point(0, 0)
        TopRebar104.Name = "TopRebar104"
        TopRebar104.Size = New System.Drawing.Size(0, 0)
        TopRebar104.TabIndex = 0
        '
        'LeftRebar104
        '
        LeftRebar104.CommandManager = Me.MainCommandManager
        LeftRebar104.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar104.Location = New System.Drawing.Point(0, 0)
        LeftRebar104.Name = "LeftRebar104"
        LeftRebar104.Size = New System.Drawing.Size(0, 0)
        LeftRebar104.TabIndex = 0
        '
        'RightRebar104
        '
        RightRebar104.CommandManager = Me.MainCommandManager
        RightRebar104.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar104.Location = New System.Drawing.Point(0, 0)
        RightRebar104.Name = "RightRebar104"
        RightRebar104.Size = New System.Drawing.Size(0, 0)
        RightRebar104.TabIndex = 0
        '
        'TopRebar103
        '
        TopRebar103.CommandManager = Me.MainCommandManager
        TopRebar103.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar103.Location = New System.Drawing.Point(0, 0)
        TopRebar103.Name = "TopRebar103"
        TopRebar103.Size = New System.Drawing.Size(0, 0)
        TopRebar103.TabIndex = 0
        '
        'LeftRebar103
        '
        LeftRebar103.CommandManager = Me.MainCommandManager
        LeftRebar103.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar103.Location = New System.Drawing.Point(0, 0)
        LeftRebar103.Name = "LeftRebar103"
        LeftRebar103.Size = New System.Drawing.Size(0, 0)
        LeftRebar103.TabIndex = 0
        '
        'RightRebar103
        '
        RightRebar103.CommandManager = Me.MainCommandManager
        RightRebar103.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar103.Location = New System.Drawing.Point(0, 0)
        RightRebar103.Name = "RightRebar103"
        RightRebar103.Size = New System.Drawing.Size(0, 0)
        RightRebar103.TabIndex = 0
        '
        'TopRebar102
        '
        TopRebar102.CommandManager = Me.MainCommandManager
        TopRebar102.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar102.Location = New System.Drawing.Point(0, 0)
        TopRebar102.Name = "TopRebar102"
        TopRebar102.Size = New System.Drawing.Size(0, 0)
        TopRebar102.TabIndex = 0
        '
        'LeftRebar102
        '
        LeftRebar102.CommandManager = Me.MainCommandManager
        LeftRebar102.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar102.Location = New System.Drawing.Point(0, 0)
        LeftRebar102.Name = "LeftRebar102"
        LeftRebar102.Size = New System.Drawing.Size(0, 0)
        LeftRebar102.TabIndex = 0
        '
        'RightRebar102
        '
        RightRebar102.CommandManager = Me.MainCommandManager
        RightRebar102.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar102.Location = New System.Drawing.Point(0, 0)
        RightRebar102.Name = "RightRebar102"
        RightRebar102.Size = New System.Drawing.Size(0, 0)
        RightRebar102.TabIndex = 0
        '
        'TopRebar101
        '
        TopRebar101.CommandManager = Me.MainCommandManager
        TopRebar101.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar101.Location = New System.Drawing.Point(0, 0)
        TopRebar101.Name = "TopRebar101"
        TopRebar101.Size = New System.Drawing.Size(0, 0)
        TopRebar101.TabIndex = 0
        '
        'LeftRebar101
        '
        LeftRebar101.CommandManager = Me.MainCommandManager
        LeftRebar101.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar101.Location = New System.Drawing.Point(0, 0)
        LeftRebar101.Name = "LeftRebar101"
        LeftRebar101.Size = New System.Drawing.Size(0, 0)
        LeftRebar101.TabIndex = 0
        '
        'RightRebar101
        '
        RightRebar101.CommandManager = Me.MainCommandManager
        RightRebar101.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar101.Location = New System.Drawing.Point(0, 0)
        RightRebar101.Name = "RightRebar101"
        RightRebar101.Size = New System.Drawing.Size(0, 0)
        RightRebar101.TabIndex = 0
        '
        'TopRebar100
        '
        TopRebar100.CommandManager = Me.MainCommandManager
        TopRebar100.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar100.Location = New System.Drawing.Point(0, 0)
        TopRebar100.Name = "TopRebar100"
        TopRebar100.Size = New System.Drawing.Size(0, 0)
        TopRebar100.TabIndex = 0
        '
        'LeftRebar100
        '
        LeftRebar100.CommandManager = Me.MainCommandManager
        LeftRebar100.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar100.Location = New System.Drawing.Point(0, 0)
        LeftRebar100.Name = "LeftRebar100"
        LeftRebar100.Size = New System.Drawing.Size(0, 0)
        LeftRebar100.TabIndex = 0
        '
        'RightRebar100
        '
        RightRebar100.CommandManager = Me.MainCommandManager
        RightRebar100.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar100.Location = New System.Drawing.Point(0, 0)
        RightRebar100.Name = "RightRebar100"
        RightRebar100.Size = New System.Drawing.Size(0, 0)
        RightRebar100.TabIndex = 0
        '
        'TopRebar99
        '
        TopRebar99.CommandManager = Me.MainCommandManager
        TopRebar99.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar99.Location = New System.Drawing.Point(0, 0)
        TopRebar99.Name = "TopRebar99"
        TopRebar99.Size = New System.Drawing.Size(0, 0)
        TopRebar99.TabIndex = 0
        '
        'LeftRebar99
        '
        LeftRebar99.CommandManager = Me.MainCommandManager
        LeftRebar99.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar99.Location = New System.Drawing.Point(0, 0)
        LeftRebar99.Name = "LeftRebar99"
        LeftRebar99.Size = New System.Drawing.Size(0, 0)
        LeftRebar99.TabIndex = 0
        '
        'RightRebar99
        '
        RightRebar99.CommandManager = Me.MainCommandManager
        RightRebar99.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar99.Location = New System.Drawing.Point(0, 0)
        RightRebar99.Name = "RightRebar99"
        RightRebar99.Size = New System.Drawing.Size(0, 0)
        RightRebar99.TabIndex = 0
        '
        'TopRebar98
        '
        TopRebar98.CommandManager = Me.MainCommandManager
        TopRebar98.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar98.Location = New System.Drawing.Point(0, 0)
        TopRebar98.Name = "TopRebar98"
        TopRebar98.Size = New System.Drawing.Size(0, 0)
        TopRebar98.TabIndex = 0
        '
        'LeftRebar98
        '
        LeftRebar98.CommandManager = Me.MainCommandManager
        LeftRebar98.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar98.Location = New System.Drawing.Point(0, 0)
        LeftRebar98.Name = "LeftRebar98"
        LeftRebar98.Size = New System.Drawing.Size(0, 0)
        LeftRebar98.TabIndex = 0
        '
        'RightRebar98
        '
        RightRebar98.CommandManager = Me.MainCommandManager
        RightRebar98.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar98.Location = New System.Drawing.Point(0, 0)
        RightRebar98.Name = "RightRebar98"
        RightRebar98.Size = New System.Drawing.Size(0, 0)
        RightRebar98.TabIndex = 0
        '
        'TopRebar97
        '
        TopRebar97.CommandManager = Me.MainCommandManager
        TopRebar97.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar97.Location = New System.Drawing.Point(0, 0)
        TopRebar97.Name = "TopRebar97"
        TopRebar97.Size = New System.Drawing.Size(0, 0)
        TopRebar97.TabIndex = 0
        '
        'LeftRebar97
        '
        LeftRebar97.CommandManager = Me.MainCommandManager
        LeftRebar97.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar97.Location = New System.Drawing.Point(0, 0)
        LeftRebar97.Name = "LeftRebar97"
        LeftRebar97.Size = New System.Drawing.Size(0, 0)
        LeftRebar97.TabIndex = 0
        '
        'RightRebar97
        '
        RightRebar97.CommandManager = Me.MainCommandManager
        RightRebar97.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar97.Location = New System.Drawing.Point(0, 0)
        RightRebar97.Name = "RightRebar97"
        RightRebar97.Size = New System.Drawing.Size(0, 0)
        RightRebar97.TabIndex = 0
        '
        'TopRebar96
        '
        TopRebar96.CommandManager = Me.MainCommandManager
        TopRebar96.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar96.Location = New System.Drawing.Point(0, 0)
        TopRebar96.Name = "TopRebar96"
        TopRebar96.Size = New System.Drawing.Size(0, 0)
        TopRebar96.TabIndex = 0
        '
        'LeftRebar96
        '
        LeftRebar96.CommandManager = Me.MainCommandManager
        LeftRebar96.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar96.Location = New System.Drawing.Point(0, 0)
        LeftRebar96.Name = "LeftRebar96"
        LeftRebar96.Size = New System.Drawing.Size(0, 0)
        LeftRebar96.TabIndex = 0
        '
        'RightRebar96
        '
        RightRebar96.CommandManager = Me.MainCommandManager
        RightRebar96.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar96.Location = New System.Drawing.Point(0, 0)
        RightRebar96.Name = "RightRebar96"
        RightRebar96.Size = New System.Drawing.Size(0, 0)
        RightRebar96.TabIndex = 0
        '
        'TopRebar95
        '
        TopRebar95.CommandManager = Me.MainCommandManager
        TopRebar95.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar95.Location = New System.Drawing.Point(0, 0)
        TopRebar95.Name = "TopRebar95"
        TopRebar95.Size = New System.Drawing.Size(0, 0)
        TopRebar95.TabIndex = 0
        '
        'LeftRebar95
        '
        LeftRebar95.CommandManager = Me.MainCommandManager
        LeftRebar95.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar95.Location = New System.Drawing.Point(0, 0)
        LeftRebar95.Name = "LeftRebar95"
        LeftRebar95.Size = New System.Drawing.Size(0, 0)
        LeftRebar95.TabIndex = 0
        '
        'RightRebar95
        '
        RightRebar95.CommandManager = Me.MainCommandManager
        RightRebar95.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar95.Location = New System.Drawing.Point(0, 0)
        RightRebar95.Name = "RightRebar95"
        RightRebar95.Size = New System.Drawing.Size(0, 0)
        RightRebar95.TabIndex = 0
        '
        'TopRebar94
        '
        TopRebar94.CommandManager = Me.MainCommandManager
        TopRebar94.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar94.Location = New System.Drawing.Point(0, 0)
        TopRebar94.Name = "TopRebar94"
        TopRebar94.Size = New System.Drawing.Size(0, 0)
        TopRebar94.TabIndex = 0
        '
        'LeftRebar94
        '
        LeftRebar94.CommandManager = Me.MainCommandManager
        LeftRebar94.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar94.Location = New System.Drawing.Point(0, 0)
        LeftRebar94.Name = "LeftRebar94"
        LeftRebar94.Size = New System.Drawing.Size(0, 0)
        LeftRebar94.TabIndex = 0
        '
        'RightRebar94
        '
        RightRebar94.CommandManager = Me.MainCommandManager
        RightRebar94.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar94.Location = New System.Drawing.Point(0, 0)
        RightRebar94.Name = "RightRebar94"
        RightRebar94.Size = New System.Drawing.Size(0, 0)
        RightRebar94.TabIndex = 0
        '
        'TopRebar93
        '
        TopRebar93.CommandManager = Me.MainCommandManager
        TopRebar93.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar93.Location = New System.Drawing.Point(0, 0)
        TopRebar93.Name = "TopRebar93"
        TopRebar93.Size = New System.Drawing.Size(0, 0)
        TopRebar93.TabIndex = 0
        '
        'LeftRebar93
        '
        LeftRebar93.CommandManager = Me.MainCommandManager
        LeftRebar93.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar93.Location = New System.Drawing.Point(0, 0)
        LeftRebar93.Name = "LeftRebar93"
        LeftRebar93.Size = New System.Drawing.Size(0, 0)
        LeftRebar93.TabIndex = 0
        '
        'RightRebar93
        '
        RightRebar93.CommandManager = Me.MainCommandManager
        RightRebar93.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar93.Location = New System.Drawing.Point(0, 0)
        RightRebar93.Name = "RightRebar93"
        RightRebar93.Size = New System.Drawing.Size(0, 0)
        RightRebar93.TabIndex = 0
        '
        'TopRebar92
        '
        TopRebar92.CommandManager = Me.MainCommandManager
        TopRebar92.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar92.Location = New System.Drawing.Point(0, 0)
        TopRebar92.Name = "TopRebar92"
        TopRebar92.Size = New System.Drawing.Size(0, 0)
        TopRebar92.TabIndex = 0
        '
        'LeftRebar92
        '
        LeftRebar92.CommandManager = Me.MainCommandManager
        LeftRebar92.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar92.Location = New System.Drawing.Point(0, 0)
        LeftRebar92.Name = "LeftRebar92"
        LeftRebar92.Size = New System.Drawing.Size(0, 0)
        LeftRebar92.TabIndex = 0
        '
        'RightRebar92
        '
        RightRebar92.CommandManager = Me.MainCommandManager
        RightRebar92.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar92.Location = New System.Drawing.Point(0, 0)
        RightRebar92.Name = "RightRebar92"
        RightRebar92.Size = New System.Drawing.Size(0, 0)
        RightRebar92.TabIndex = 0
        '
        'TopRebar91
        '
        TopRebar91.CommandManager = Me.MainCommandManager
        TopRebar91.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar91.Location = New System.Drawing.Point(0, 0)
        TopRebar91.Name = "TopRebar91"
        TopRebar91.Size = New System.Drawing.Size(0, 0)
        TopRebar91.TabIndex = 0
        '
        'LeftRebar91
        '
        LeftRebar91.CommandManager = Me.MainCommandManager
        LeftRebar91.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar91.Location = New System.Drawing.Point(0, 0)
        LeftRebar91.Name = "LeftRebar91"
        LeftRebar91.Size = New System.Drawing.Size(0, 0)
        LeftRebar91.TabIndex = 0
        '
        'RightRebar91
        '
        RightRebar91.CommandManager = Me.MainCommandManager
        RightRebar91.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar91.Location = New System.Drawing.Point(0, 0)
        RightRebar91.Name = "RightRebar91"
        RightRebar91.Size = New System.Drawing.Size(0, 0)
        RightRebar91.TabIndex = 0
        '
        'TopRebar90
        '
        TopRebar90.CommandManager = Me.MainCommandManager
        TopRebar90.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar90.Location = New System.Drawing.Point(0, 0)
        TopRebar90.Name = "TopRebar90"
        TopRebar90.Size = New System.Drawing.Size(0, 0)
        TopRebar90.TabIndex = 0
        '
        'LeftRebar90
        '
        LeftRebar90.CommandManager = Me.MainCommandManager
        LeftRebar90.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar90.Location = New System.Drawing.Point(0, 0)
        LeftRebar90.Name = "LeftRebar90"
        LeftRebar90.Size = New System.Drawing.Size(0, 0)
        LeftRebar90.TabIndex = 0
        '
        'RightRebar90
        '
        RightRebar90.CommandManager = Me.MainCommandManager
        RightRebar90.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar90.Location = New System.Drawing.Point(0, 0)
        RightRebar90.Name = "RightRebar90"
        RightRebar90.Size = New System.Drawing.Size(0, 0)
        RightRebar90.TabIndex = 0
        '
        'TopRebar89
        '
        TopRebar89.CommandManager = Me.MainCommandManager
        TopRebar89.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar89.Location = New System.Drawing.Point(0, 0)
        TopRebar89.Name = "TopRebar89"
        TopRebar89.Size = New System.Drawing.Size(0, 0)
        TopRebar89.TabIndex = 0
        '
        'LeftRebar89
        '
        LeftRebar89.CommandManager = Me.MainCommandManager
        LeftRebar89.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar89.Location = New System.Drawing.Point(0, 0)
        LeftRebar89.Name = "LeftRebar89"
        LeftRebar89.Size = New System.Drawing.Size(0, 0)
        LeftRebar89.TabIndex = 0
        '
        'RightRebar89
        '
        RightRebar89.CommandManager = Me.MainCommandManager
        RightRebar89.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar89.Location = New System.Drawing.Point(0, 0)
        RightRebar89.Name = "RightRebar89"
        RightRebar89.Size = New System.Drawing.Size(0, 0)
        RightRebar89.TabIndex = 0
        '
        'TopRebar88
        '
        TopRebar88.CommandManager = Me.MainCommandManager
        TopRebar88.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar88.Location = New System.Drawing.Point(0, 0)
        TopRebar88.Name = "TopRebar88"
        TopRebar88.Size = New System.Drawing.Size(0, 0)
        TopRebar88.TabIndex = 0
        '
        'LeftRebar88
        '
        LeftRebar88.CommandManager = Me.MainCommandManager
        LeftRebar88.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar88.Location = New System.Drawing.Point(0, 0)
        LeftRebar88.Name = "LeftRebar88"
        LeftRebar88.Size = New System.Drawing.Size(0, 0)
        LeftRebar88.TabIndex = 0
        '
        'RightRebar88
        '
        RightRebar88.CommandManager = Me.MainCommandManager
        RightRebar88.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar88.Location = New System.Drawing.Point(0, 0)
        RightRebar88.Name = "RightRebar88"
        RightRebar88.Size = New System.Drawing.Size(0, 0)
        RightRebar88.TabIndex = 0
        '
        'TopRebar87
        '
        TopRebar87.CommandManager = Me.MainCommandManager
        TopRebar87.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar87.Location = New System.Drawing.Point(0, 0)
        TopRebar87.Name = "TopRebar87"
        TopRebar87.Size = New System.Drawing.Size(0, 0)
        TopRebar87.TabIndex = 0
        '
        'LeftRebar87
        '
        LeftRebar87.CommandManager = Me.MainCommandManager
        LeftRebar87.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar87.Location = New System.Drawing.Point(0, 0)
        LeftRebar87.Name = "LeftRebar87"
        LeftRebar87.Size = New System.Drawing.Size(0, 0)
        LeftRebar87.TabIndex = 0
        '
        'RightRebar87
        '
        RightRebar87.CommandManager = Me.MainCommandManager
        RightRebar87.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar87.Location = New System.Drawing.Point(0, 0)
        RightRebar87.Name = "RightRebar87"
        RightRebar87.Size = New System.Drawing.Size(0, 0)
        RightRebar87.TabIndex = 0
        '
        'TopRebar86
        '
        TopRebar86.CommandManager = Me.MainCommandManager
        TopRebar86.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar86.Location = New System.Drawing.Point(0, 0)
        TopRebar86.Name = "TopRebar86"
        TopRebar86.Size = New System.Drawing.Size(0, 0)
        TopRebar86.TabIndex = 0
        '
        'LeftRebar86
        '
        LeftRebar86.CommandManager = Me.MainCommandManager
        LeftRebar86.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar86.Location = New System.Drawing.Point(0, 0)
        LeftRebar86.Name = "LeftRebar86"
        LeftRebar86.Size = New System.Drawing.Size(0, 0)
        LeftRebar86.TabIndex = 0
        '
        'RightRebar86
        '
        RightRebar86.CommandManager = Me.MainCommandManager
        RightRebar86.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar86.Location = New System.Drawing.Point(0, 0)
        RightRebar86.Name = "RightRebar86"
        RightRebar86.Size = New System.Drawing.Size(0, 0)
        RightRebar86.TabIndex = 0
        '
        'TopRebar85
        '
        TopRebar85.CommandManager = Me.MainCommandManager
        TopRebar85.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar85.Location = New System.Drawing.Point(0, 0)
        TopRebar85.Name = "TopRebar85"
        TopRebar85.Size = New System.Drawing.Size(0, 0)
        TopRebar85.TabIndex = 0
        '
        'LeftRebar85
        '
        LeftRebar85.CommandManager = Me.MainCommandManager
        LeftRebar85.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar85.Location = New System.Drawing.Point(0, 0)
        LeftRebar85.Name = "LeftRebar85"
        LeftRebar85.Size = New System.Drawing.Size(0, 0)
        LeftRebar85.TabIndex = 0
        '
        'RightRebar85
        '
        RightRebar85.CommandManager = Me.MainCommandManager
        RightRebar85.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar85.Location = New System.Drawing.Point(0, 0)
        RightRebar85.Name = "RightRebar85"
        RightRebar85.Size = New System.Drawing.Size(0, 0)
        RightRebar85.TabIndex = 0
        '
        'TopRebar84
        '
        TopRebar84.CommandManager = Me.MainCommandManager
        TopRebar84.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar84.Location = New System.Drawing.Point(0, 0)
        TopRebar84.Name = "TopRebar84"
        TopRebar84.Size = New System.Drawing.Size(0, 0)
        TopRebar84.TabIndex = 0
        '
        'LeftRebar84
        '
        LeftRebar84.CommandManager = Me.MainCommandManager
        LeftRebar84.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar84.Location = New System.Drawing.Point(0, 0)
        LeftRebar84.Name = "LeftRebar84"
        LeftRebar84.Size = New System.Drawing.Size(0, 0)
        LeftRebar84.TabIndex = 0
        '
        'RightRebar84
        '
        RightRebar84.CommandManager = Me.MainCommandManager
        RightRebar84.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar84.Location = New System.Drawing.Point(0, 0)
        RightRebar84.Name = "RightRebar84"
        RightRebar84.Size = New System.Drawing.Size(0, 0)
        RightRebar84.TabIndex = 0
        '
        'TopRebar83
        '
        TopRebar83.CommandManager = Me.MainCommandManager
        TopRebar83.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar83.Location = New System.Drawing.Point(0, 0)
        TopRebar83.Name = "TopRebar83"
        TopRebar83.Size = New System.Drawing.Size(0, 0)
        TopRebar83.TabIndex = 0
        '
        'LeftRebar83
        '
        LeftRebar83.CommandManager = Me.MainCommandManager
        LeftRebar83.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar83.Location = New System.Drawing.Point(0, 0)
        LeftRebar83.Name = "LeftRebar83"
        LeftRebar83.Size = New System.Drawing.Size(0, 0)
        LeftRebar83.TabIndex = 0
        '
        'RightRebar83
        '
        RightRebar83.CommandManager = Me.MainCommandManager
        RightRebar83.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar83.Location = New System.Drawing.Point(0, 0)
        RightRebar83.Name = "RightRebar83"
        RightRebar83.Size = New System.Drawing.Size(0, 0)
        RightRebar83.TabIndex = 0
        '
        'TopRebar82
        '
        TopRebar82.CommandManager = Me.MainCommandManager
        TopRebar82.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar82.Location = New System.Drawing.Point(0, 0)
        TopRebar82.Name = "TopRebar82"
        TopRebar82.Size = New System.Drawing.Size(0, 0)
        TopRebar82.TabIndex = 0
        '
        'LeftRebar82
        '
        LeftRebar82.CommandManager = Me.MainCommandManager
        LeftRebar82.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar82.Location = New System.Drawing.Point(0, 0)
        LeftRebar82.Name = "LeftRebar82"
        LeftRebar82.Size = New System.Drawing.Size(0, 0)
        LeftRebar82.TabIndex = 0
        '
        'RightRebar82
        '
        RightRebar82.CommandManager = Me.MainCommandManager
        RightRebar82.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar82.Location = New System.Drawing.Point(0, 0)
        RightRebar82.Name = "RightRebar82"
        RightRebar82.Size = New System.Drawing.Size(0, 0)
        RightRebar82.TabIndex = 0
        '
        'TopRebar81
        '
        TopRebar81.CommandManager = Me.MainCommandManager
        TopRebar81.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar81.Location = New System.Drawing.Point(0, 0)
        TopRebar81.Name = "TopRebar81"
        TopRebar81.Size = New System.Drawing.Size(0, 0)
        TopRebar81.TabIndex = 0
        '
        'LeftRebar81
        '
        LeftRebar81.CommandManager = Me.MainCommandManager
        LeftRebar81.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar81.Location = New System.Drawing.Point(0, 0)
        LeftRebar81.Name = "LeftRebar81"
        LeftRebar81.Size = New System.Drawing.Size(0, 0)
        LeftRebar81.TabIndex = 0
        '
        'RightRebar81
        '
        RightRebar81.CommandManager = Me.MainCommandManager
        RightRebar81.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar81.Location = New System.Drawing.Point(0, 0)
        RightRebar81.Name = "RightRebar81"
        RightRebar81.Size = New System.Drawing.Size(0, 0)
        RightRebar81.TabIndex = 0
        '
        'TopRebar80
        '
        TopRebar80.CommandManager = Me.MainCommandManager
        TopRebar80.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar80.Location = New System.Drawing.Point(0, 0)
        TopRebar80.Name = "TopRebar80"
        TopRebar80.Size = New System.Drawing.Size(0, 0)
        TopRebar80.TabIndex = 0
        '
        'LeftRebar80
        '
        LeftRebar80.CommandManager = Me.MainCommandManager
        LeftRebar80.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar80.Location = New System.Drawing.Point(0, 0)
        LeftRebar80.Name = "LeftRebar80"
        LeftRebar80.Size = New System.Drawing.Size(0, 0)
        LeftRebar80.TabIndex = 0
        '
        'RightRebar80
        '
        RightRebar80.CommandManager = Me.MainCommandManager
        RightRebar80.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar80.Location = New System.Drawing.Point(0, 0)
        RightRebar80.Name = "RightRebar80"
        RightRebar80.Size = New System.Drawing.Size(0, 0)
        RightRebar80.TabIndex = 0
        '
        'TopRebar79
        '
        TopRebar79.CommandManager = Me.MainCommandManager
        TopRebar79.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar79.Location = New System.Drawing.Point(0, 0)
        TopRebar79.Name = "TopRebar79"
        TopRebar79.Size = New System.Drawing.Size(0, 0)
        TopRebar79.TabIndex = 0
        '
        'LeftRebar79
        '
        LeftRebar79.CommandManager = Me.MainCommandManager
        LeftRebar79.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar79.Location = New System.Drawing.Point(0, 0)
        LeftRebar79.Name = "LeftRebar79"
        LeftRebar79.Size = New System.Drawing.Size(0, 0)
        LeftRebar79.TabIndex = 0
        '
        'RightRebar79
        '
        RightRebar79.CommandManager = Me.MainCommandManager
        RightRebar79.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar79.Location = New System.Drawing.Point(0, 0)
        RightRebar79.Name = "RightRebar79"
        RightRebar79.Size = New System.Drawing.Size(0, 0)
        RightRebar79.TabIndex = 0
        '
        'TopRebar78
        '
        TopRebar78.CommandManager = Me.MainCommandManager
        TopRebar78.Dock = System.Windows.Forms.DockStyle.Top
        TopRebar78.Location = New System.Drawing.Point(0, 0)
        TopRebar78.Name = "TopRebar78"
        TopRebar78.Size = New System.Drawing.Size(0, 0)
        TopRebar78.TabIndex = 0
        '
        'LeftRebar78
        '
        LeftRebar78.CommandManager = Me.MainCommandManager
        LeftRebar78.Dock = System.Windows.Forms.DockStyle.Left
        LeftRebar78.Location = New System.Drawing.Point(0, 0)
        LeftRebar78.Name = "LeftRebar78"
        LeftRebar78.Size = New System.Drawing.Size(0, 0)
        LeftRebar78.TabIndex = 0
        '
        'RightRebar78
        '
        RightRebar78.CommandManager = Me.MainCommandManager
        RightRebar78.Dock = System.Windows.Forms.DockStyle.Right
        RightRebar78.Location = New System.Drawing.Point(0, 0)
        RightRebar78.Name = "RightRebar78"
    End Sub

End Class
