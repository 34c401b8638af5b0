Namespace Forms.Panes
Partial Public Class RepackageOrderViewPane
    Inherits GenericPane

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TopRebar55
        '
        Me.TopRebar55.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar55.Name = "TopRebar55"
        Me.TopRebar55.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar55.TabIndex = 0
        '
        'LeftRebar55
        '
        Me.LeftRebar55.CommandManager = Me.MainCommandManager
        Me.LeftRebar55.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar55.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar55.Name = "LeftRebar55"
        Me.LeftRebar55.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar55.TabIndex = 0
        '
        'RightRebar55
        '
        Me.RightRebar55.CommandManager = Me.MainCommandManager
        Me.RightRebar55.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar55.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar55.Name = "RightRebar55"
        Me.RightRebar55.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar55.TabIndex = 0
        '
        'TopRebar54
        '
        Me.TopRebar54.CommandManager = Me.MainCommandManager
        Me.TopRebar54.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar54.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar54.Name = "TopRebar54"
        Me.TopRebar54.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar54.TabIndex = 0
        '
        'LeftRebar54
        '
        Me.LeftRebar54.CommandManager = Me.MainCommandManager
        Me.LeftRebar54.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar54.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar54.Name = "LeftRebar54"
        Me.LeftRebar54.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar54.TabIndex = 0
        '
        'RightRebar54
        '
        Me.RightRebar54.CommandManager = Me.MainCommandManager
        Me.RightRebar54.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar54.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar54.Name = "RightRebar54"
        Me.RightRebar54.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar54.TabIndex = 0
        '
        'TopRebar53
        '
        Me.TopRebar53.CommandManager = Me.MainCommandManager
        Me.TopRebar53.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar53.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar53.Name = "TopRebar53"
        Me.TopRebar53.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar53.TabIndex = 0
        '
        'LeftRebar53
        '
        Me.LeftRebar53.CommandManager = Me.MainCommandManager
        Me.LeftRebar53.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar53.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar53.Name = "LeftRebar53"
        Me.LeftRebar53.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar53.TabIndex = 0
        '
        'RightRebar53
        '
        Me.RightRebar53.CommandManager = Me.MainCommandManager
        Me.RightRebar53.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar53.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar53.Name = "RightRebar53"
        Me.RightRebar53.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar53.TabIndex = 0
        '
        'TopRebar52
        '
        Me.TopRebar52.CommandManager = Me.MainCommandManager
        Me.TopRebar52.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar52.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar52.Name = "TopRebar52"
        Me.TopRebar52.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar52.TabIndex = 0
        '
        'LeftRebar52
        '
        Me.LeftRebar52.CommandManager = Me.MainCommandManager
        Me.LeftRebar52.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar52.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar52.Name = "LeftRebar52"
        Me.LeftRebar52.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar52.TabIndex = 0
        '
        'RightRebar52
        '
        Me.RightRebar52.CommandManager = Me.MainCommandManager
        Me.RightRebar52.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar52.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar52.Name = "RightRebar52"
        Me.RightRebar52.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar52.TabIndex = 0
        '
        'TopRebar51
        '
        Me.TopRebar51.CommandManager = Me.MainCommandManager
        Me.TopRebar51.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar51.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar51.Name = "TopRebar51"
        Me.TopRebar51.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar51.TabIndex = 0
        '
        'LeftRebar51
        '
        Me.LeftRebar51.CommandManager = Me.MainCommandManager
        Me.LeftRebar51.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar51.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar51.Name = "LeftRebar51"
        Me.LeftRebar51.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar51.TabIndex = 0
        '
        'RightRebar51
        '
        Me.RightRebar51.CommandManager = Me.MainCommandManager
        Me.RightRebar51.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar51.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar51.Name = "RightRebar51"
        Me.RightRebar51.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar51.TabIndex = 0
        '
        'TopRebar50
        '
        Me.TopRebar50.CommandManager = Me.MainCommandManager
        Me.TopRebar50.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar50.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar50.Name = "TopRebar50"
        Me.TopRebar50.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar50.TabIndex = 0
        '
        'LeftRebar50
        '
        Me.LeftRebar50.CommandManager = Me.MainCommandManager
        Me.LeftRebar50.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar50.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar50.Name = "LeftRebar50"
        Me.LeftRebar50.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar50.TabIndex = 0
        '
        'RightRebar50
        '
        Me.RightRebar50.CommandManager = Me.MainCommandManager
        Me.RightRebar50.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar50.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar50.Name = "RightRebar50"
        Me.RightRebar50.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar50.TabIndex = 0
        '
        'TopRebar49
        '
        Me.TopRebar49.CommandManager = Me.MainCommandManager
        Me.TopRebar49.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar49.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar49.Name = "TopRebar49"
        Me.TopRebar49.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar49.TabIndex = 0
        '
        'LeftRebar49
        '
        Me.LeftRebar49.CommandManager = Me.MainCommandManager
        Me.LeftRebar49.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar49.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar49.Name = "LeftRebar49"
        Me.LeftRebar49.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar49.TabIndex = 0
        '
        'RightRebar49
        '
        Me.RightRebar49.CommandManager = Me.MainCommandManager
        Me.RightRebar49.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar49.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar49.Name = "RightRebar49"
        Me.RightRebar49.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar49.TabIndex = 0
        '
        'TopRebar48
        '
        Me.TopRebar48.CommandManager = Me.MainCommandManager
        Me.TopRebar48.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar48.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar48.Name = "TopRebar48"
        Me.TopRebar48.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar48.TabIndex = 0
        '
        'LeftRebar48
        '
        Me.LeftRebar48.CommandManager = Me.MainCommandManager
        Me.LeftRebar48.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar48.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar48.Name = "LeftRebar48"
        Me.LeftRebar48.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar48.TabIndex = 0
        '
        'RightRebar48
        '
        Me.RightRebar48.CommandManager = Me.MainCommandManager
        Me.RightRebar48.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar48.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar48.Name = "RightRebar48"
        Me.RightRebar48.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar48.TabIndex = 0
        '
        'TopRebar47
        '
        Me.TopRebar47.CommandManager = Me.MainCommandManager
        Me.TopRebar47.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar47.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar47.Name = "TopRebar47"
        Me.TopRebar47.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar47.TabIndex = 0
        '
        'LeftRebar47
        '
        Me.LeftRebar47.CommandManager = Me.MainCommandManager
        Me.LeftRebar47.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar47.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar47.Name = "LeftRebar47"
        Me.LeftRebar47.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar47.TabIndex = 0
        '
        'RightRebar47
        '
        Me.RightRebar47.CommandManager = Me.MainCommandManager
        Me.RightRebar47.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar47.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar47.Name = "RightRebar47"
        Me.RightRebar47.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar47.TabIndex = 0
        '
        'TopRebar46
        '
        Me.TopRebar46.CommandManager = Me.MainCommandManager
        Me.TopRebar46.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar46.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar46.Name = "TopRebar46"
        Me.TopRebar46.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar46.TabIndex = 0
        '
        'LeftRebar46
        '
        Me.LeftRebar46.CommandManager = Me.MainCommandManager
        Me.LeftRebar46.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar46.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar46.Name = "LeftRebar46"
        Me.LeftRebar46.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar46.TabIndex = 0
        '
        'RightRebar46
        '
        Me.RightRebar46.CommandManager = Me.MainCommandManager
        Me.RightRebar46.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar46.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar46.Name = "RightRebar46"
        Me.RightRebar46.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar46.TabIndex = 0
        '
        'TopRebar45
        '
        Me.TopRebar45.CommandManager = Me.MainCommandManager
        Me.TopRebar45.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar45.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar45.Name = "TopRebar45"
        Me.TopRebar45.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar45.TabIndex = 0
        '
        'LeftRebar45
        '
        Me.LeftRebar45.CommandManager = Me.MainCommandManager
        Me.LeftRebar45.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar45.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar45.Name = "LeftRebar45"
        Me.LeftRebar45.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar45.TabIndex = 0
        '
        'RightRebar45
        '
        Me.RightRebar45.CommandManager = Me.MainCommandManager
        Me.RightRebar45.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar45.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar45.Name = "RightRebar45"
        Me.RightRebar45.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar45.TabIndex = 0
        '
        'TopRebar44
        '
        Me.TopRebar44.CommandManager = Me.MainCommandManager
        Me.TopRebar44.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar44.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar44.Name = "TopRebar44"
        Me.TopRebar44.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar44.TabIndex = 0
        '
        'LeftRebar44
        '
        Me.LeftRebar44.CommandManager = Me.MainCommandManager
        Me.LeftRebar44.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar44.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar44.Name = "LeftRebar44"
        Me.LeftRebar44.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar44.TabIndex = 0
        '
        'RightRebar44
        '
        Me.RightRebar44.CommandManager = Me.MainCommandManager
        Me.RightRebar44.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar44.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar44.Name = "RightRebar44"
        Me.RightRebar44.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar44.TabIndex = 0
        '
        'TopRebar43
        '
        Me.TopRebar43.CommandManager = Me.MainCommandManager
        Me.TopRebar43.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar43.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar43.Name = "TopRebar43"
        Me.TopRebar43.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar43.TabIndex = 0
        '
        'LeftRebar43
        '
        Me.LeftRebar43.CommandManager = Me.MainCommandManager
        Me.LeftRebar43.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar43.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar43.Name = "LeftRebar43"
        Me.LeftRebar43.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar43.TabIndex = 0
        '
        'RightRebar43
        '
        Me.RightRebar43.CommandManager = Me.MainCommandManager
        Me.RightRebar43.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar43.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar43.Name = "RightRebar43"
        Me.RightRebar43.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar43.TabIndex = 0
        '
        'TopRebar42
        '
        Me.TopRebar42.CommandManager = Me.MainCommandManager
        Me.TopRebar42.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar42.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar42.Name = "TopRebar42"
        Me.TopRebar42.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar42.TabIndex = 0
        '
        'LeftRebar42
        '
        Me.LeftRebar42.CommandManager = Me.MainCommandManager
        Me.LeftRebar42.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar42.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar42.Name = "LeftRebar42"
        Me.LeftRebar42.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar42.TabIndex = 0
        '
        'RightRebar42
        '
        Me.RightRebar42.CommandManager = Me.MainCommandManager
        Me.RightRebar42.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar42.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar42.Name = "RightRebar42"
        Me.RightRebar42.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar42.TabIndex = 0
        '
        'TopRebar41
        '
        Me.TopRebar41.CommandManager = Me.MainCommandManager
        Me.TopRebar41.Dock = System.Windows.Forms.DockStyle.Top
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

    End Sub

End Class
End Namespace
