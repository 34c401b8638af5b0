Partial Public Class SysTrayForm
    Inherits TaskForm

#Region "Form Controls"

    Friend WithEvents SysContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents SysTrayRestore As System.Windows.Forms.MenuItem
    Friend WithEvents SysTrayExit As System.Windows.Forms.MenuItem
    Friend WithEvents LicenseTimer As System.Windows.Forms.Timer
    Friend WithEvents SysTrayIcon As System.Windows.Forms.NotifyIcon
    Private components As System.ComponentModel.IContainer

#End Region

#Region "Windows Form Designer generated code"

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SysTrayForm))
        Me.SysContextMenu = New System.Windows.Forms.ContextMenu
        Me.SysTrayRestore = New System.Windows.Forms.MenuItem
        Me.SysTrayExit = New System.Windows.Forms.MenuItem
        Me.SysTrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.LicenseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'SysContextMenu
        '
        Me.SysContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SysTrayRestore, Me.SysTrayExit})
        '
        'SysTrayRestore
        '
        Me.SysTrayRestore.DefaultItem = True
        Me.SysTrayRestore.Index = 0
        Me.SysTrayRestore.Text = "&Open WMSmart"
        '
        'SysTrayExit
        '
        Me.SysTrayExit.Index = 1
        Me.SysTrayExit.Text = "E&xit"
        '
        'SysTrayIcon
        '
        Me.SysTrayIcon.ContextMenu = Me.SysContextMenu
        Me.SysTrayIcon.Icon = CType(resources.GetObject("SysTrayIcon.Icon"), System.Drawing.Icon)
        Me.SysTrayIcon.Text = "WMSmart"
        Me.SysTrayIcon.Visible = True
        '
        'LicenseTimer
        '
        Me.LicenseTimer.Interval = 4000
        '
        'SysTrayForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(115, 26)
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SysTrayForm"
        Me.ShowInTaskbar = False
        Me.Text = ""
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
