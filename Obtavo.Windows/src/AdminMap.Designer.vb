Partial Public Class AdminMap
    Inherits System.Windows.Forms.UserControl

    'UserControl 依照 Dispose 可以清除元件清單。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents UiButtonInventoryItemAddEdit As Janus.Windows.EditControls.UIButton
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents UiButton11 As Janus.Windows.EditControls.UIButton
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents UiButtonWorkOrderAddEdit As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton16 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton17 As Janus.Windows.EditControls.UIButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UiButtonActivityReports As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonInventoryReports As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonLogOn As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonAddEditContact As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonStart As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton8 As Janus.Windows.EditControls.UIButton

    'Windows Form 設計工具需要下列程序
    'Windows Form 設計工具可以使用    '修飾。
    '請避免使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminMap))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UiButtonActivityReports = New Janus.Windows.EditControls.UIButton
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.UiButtonInventoryReports = New Janus.Windows.EditControls.UIButton
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.UiButtonLogOn = New Janus.Windows.EditControls.UIButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UiButton11 = New Janus.Windows.EditControls.UIButton
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.UiButton8 = New Janus.Windows.EditControls.UIButton
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UiButtonWorkOrderAddEdit = New Janus.Windows.EditControls.UIButton
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.UiButton16 = New Janus.Windows.EditControls.UIButton
        Me.UiButtonInventoryItemAddEdit = New Janus.Windows.EditControls.UIButton
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.UiButton17 = New Janus.Windows.EditControls.UIButton
        Me.UiButtonAddEditContact = New Janus.Windows.EditControls.UIButton
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.UiButton2 = New Janus.Windows.EditControls.UIButton
        Me.UiButtonStart = New Janus.Windows.EditControls.UIButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UiButtonActivityReports)
        Me.Panel2.Controls.Add(Me.Panel22)
        Me.Panel2.Controls.Add(Me.UiButtonInventoryReports)
        Me.Panel2.Controls.Add(Me.Panel20)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.UiButtonLogOn)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 96)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(616, 64)
        Me.Panel2.TabIndex = 1
        '
        'UiButtonActivityReports
        '
        Me.UiButtonActivityReports.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButtonActivityReports.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButtonActivityReports.FlatBorderColor = System.Drawing.Color.White
        Me.UiButtonActivityReports.HighlightActiveButton = False
        Me.UiButtonActivityReports.Image = CType(resources.GetObject("UiButtonActivityReports.Image"), System.Drawing.Image)
        Me.UiButtonActivityReports.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButtonActivityReports.ImageSize = New System.Drawing.Size(32, 32)
        Me.UiButtonActivityReports.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.UiButtonActivityReports.Location = New System.Drawing.Point(480, 0)
        Me.UiButtonActivityReports.Name = "UiButtonActivityReports"
        Me.UiButtonActivityReports.ShowFocusRectangle = False
        Me.UiButtonActivityReports.Size = New System.Drawing.Size(136, 64)
        Me.UiButtonActivityReports.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonActivityReports.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonActivityReports.TabIndex = 16
        Me.UiButtonActivityReports.Text = "Activity Reports"
        Me.UiButtonActivityReports.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButtonActivityReports.UseThemes = False
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel22.Location = New System.Drawing.Point(448, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(32, 64)
        Me.Panel22.TabIndex = 15
        '
        'UiButtonInventoryReports
        '
        Me.UiButtonInventoryReports.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButtonInventoryReports.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButtonInventoryReports.FlatBorderColor = System.Drawing.Color.White
        Me.UiButtonInventoryReports.HighlightActiveButton = False
        Me.UiButtonInventoryReports.Image = CType(resources.GetObject("UiButtonInventoryReports.Image"), System.Drawing.Image)
        Me.UiButtonInventoryReports.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButtonInventoryReports.ImageSize = New System.Drawing.Size(32, 32)
        Me.UiButtonInventoryReports.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.UiButtonInventoryReports.Location = New System.Drawing.Point(320, 0)
        Me.UiButtonInventoryReports.Name = "UiButtonInventoryReports"
        Me.UiButtonInventoryReports.ShowFocusRectangle = False
        Me.UiButtonInventoryReports.Size = New System.Drawing.Size(128, 64)
        Me.UiButtonInventoryReports.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonInventoryReports.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonInventoryReports.TabIndex = 14
        Me.UiButtonInventoryReports.Text = "Inventory Report"
        Me.UiButtonInventoryReports.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButtonInventoryReports.UseThemes = False
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.White
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel20.Location = New System.Drawing.Point(280, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(40, 64)
        Me.Panel20.TabIndex = 13
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(136, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(144, 64)
        Me.Panel9.TabIndex = 4
        '
        'UiButtonLogOn
        '
        Me.UiButtonLogOn.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButtonLogOn.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButtonLogOn.FlatBorderColor = System.Drawing.Color.White
        Me.UiButtonLogOn.HighlightActiveButton = False
        Me.UiButtonLogOn.Image = CType(resources.GetObject("UiButtonLogOn.Image"), System.Drawing.Image)
        Me.UiButtonLogOn.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButtonLogOn.ImageSize = New System.Drawing.Size(32, 32)
        Me.UiButtonLogOn.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.UiButtonLogOn.Location = New System.Drawing.Point(0, 0)
        Me.UiButtonLogOn.Name = "UiButtonLogOn"
        Me.UiButtonLogOn.ShowFocusRectangle = False
        Me.UiButtonLogOn.Size = New System.Drawing.Size(136, 64)
        Me.UiButtonLogOn.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonLogOn.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonLogOn.TabIndex = 3
        Me.UiButtonLogOn.Text = "LogOn To New Inventory Owner Account"
        Me.UiButtonLogOn.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButtonLogOn.UseThemes = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UiButton11)
        Me.Panel3.Controls.Add(Me.Panel23)
        Me.Panel3.Controls.Add(Me.UiButton8)
        Me.Panel3.Controls.Add(Me.Panel19)
        Me.Panel3.Controls.Add(Me.Panel10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 64)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(616, 32)
        Me.Panel3.TabIndex = 2
        '
        'UiButton11
        '
        Me.UiButton11.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButton11.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButton11.FlatBorderColor = System.Drawing.Color.White
        Me.UiButton11.HighlightActiveButton = False
        Me.UiButton11.Image = CType(resources.GetObject("UiButton11.Image"), System.Drawing.Image)
        Me.UiButton11.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButton11.ImageSize = New System.Drawing.Size(24, 24)
        Me.UiButton11.Location = New System.Drawing.Point(480, 0)
        Me.UiButton11.Name = "UiButton11"
        Me.UiButton11.ShowFocusRectangle = False
        Me.UiButton11.Size = New System.Drawing.Size(136, 32)
        Me.UiButton11.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton11.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton11.TabIndex = 17
        Me.UiButton11.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButton11.UseThemes = False
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.White
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel23.Location = New System.Drawing.Point(448, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(32, 32)
        Me.Panel23.TabIndex = 16
        '
        'UiButton8
        '
        Me.UiButton8.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButton8.BackColor = System.Drawing.Color.White
        Me.UiButton8.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButton8.FlatBorderColor = System.Drawing.Color.White
        Me.UiButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButton8.HighlightActiveButton = False
        Me.UiButton8.Image = CType(resources.GetObject("UiButton8.Image"), System.Drawing.Image)
        Me.UiButton8.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButton8.ImageSize = New System.Drawing.Size(24, 24)
        Me.UiButton8.Location = New System.Drawing.Point(320, 0)
        Me.UiButton8.Name = "UiButton8"
        Me.UiButton8.ShowFocusRectangle = False
        Me.UiButton8.Size = New System.Drawing.Size(128, 32)
        Me.UiButton8.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton8.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton8.TabIndex = 13
        Me.UiButton8.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButton8.UseThemes = False
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel19.Location = New System.Drawing.Point(280, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(40, 32)
        Me.Panel19.TabIndex = 12
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(280, 32)
        Me.Panel10.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.UiButtonWorkOrderAddEdit)
        Me.Panel4.Controls.Add(Me.Panel24)
        Me.Panel4.Controls.Add(Me.UiButtonInventoryItemAddEdit)
        Me.Panel4.Controls.Add(Me.Panel18)
        Me.Panel4.Controls.Add(Me.UiButtonAddEditContact)
        Me.Panel4.Controls.Add(Me.Panel11)
        Me.Panel4.Controls.Add(Me.UiButtonStart)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(616, 64)
        Me.Panel4.TabIndex = 3
        '
        'UiButtonWorkOrderAddEdit
        '
        Me.UiButtonWorkOrderAddEdit.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButtonWorkOrderAddEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.UiButtonWorkOrderAddEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButtonWorkOrderAddEdit.FlatBorderColor = System.Drawing.Color.White
        Me.UiButtonWorkOrderAddEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonWorkOrderAddEdit.HighlightActiveButton = False
        Me.UiButtonWorkOrderAddEdit.Image = CType(resources.GetObject("UiButtonWorkOrderAddEdit.Image"), System.Drawing.Image)
        Me.UiButtonWorkOrderAddEdit.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButtonWorkOrderAddEdit.ImageSize = New System.Drawing.Size(32, 32)
        Me.UiButtonWorkOrderAddEdit.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.UiButtonWorkOrderAddEdit.Location = New System.Drawing.Point(480, 0)
        Me.UiButtonWorkOrderAddEdit.Name = "UiButtonWorkOrderAddEdit"
        Me.UiButtonWorkOrderAddEdit.ShowFocusRectangle = False
        Me.UiButtonWorkOrderAddEdit.Size = New System.Drawing.Size(136, 64)
        Me.UiButtonWorkOrderAddEdit.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonWorkOrderAddEdit.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonWorkOrderAddEdit.TabIndex = 18
        Me.UiButtonWorkOrderAddEdit.Text = "Work Order Add/Edit"
        Me.UiButtonWorkOrderAddEdit.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButtonWorkOrderAddEdit.UseThemes = False
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.White
        Me.Panel24.Controls.Add(Me.UiButton16)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel24.Location = New System.Drawing.Point(448, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(32, 64)
        Me.Panel24.TabIndex = 17
        '
        'UiButton16
        '
        Me.UiButton16.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButton16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiButton16.FlatBorderColor = System.Drawing.Color.White
        Me.UiButton16.HighlightActiveButton = False
        Me.UiButton16.Image = CType(resources.GetObject("UiButton16.Image"), System.Drawing.Image)
        Me.UiButton16.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.UiButton16.ImageSize = New System.Drawing.Size(28, 27)
        Me.UiButton16.Location = New System.Drawing.Point(0, 0)
        Me.UiButton16.Name = "UiButton16"
        Me.UiButton16.ShowFocusRectangle = False
        Me.UiButton16.Size = New System.Drawing.Size(32, 64)
        Me.UiButton16.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton16.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton16.TabIndex = 20
        Me.UiButton16.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButton16.UseThemes = False
        '
        'UiButtonInventoryItemAddEdit
        '
        Me.UiButtonInventoryItemAddEdit.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButtonInventoryItemAddEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButtonInventoryItemAddEdit.FlatBorderColor = System.Drawing.Color.White
        Me.UiButtonInventoryItemAddEdit.HighlightActiveButton = False
        Me.UiButtonInventoryItemAddEdit.Image = CType(resources.GetObject("UiButtonInventoryItemAddEdit.Image"), System.Drawing.Image)
        Me.UiButtonInventoryItemAddEdit.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButtonInventoryItemAddEdit.ImageSize = New System.Drawing.Size(32, 32)
        Me.UiButtonInventoryItemAddEdit.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.UiButtonInventoryItemAddEdit.Location = New System.Drawing.Point(320, 0)
        Me.UiButtonInventoryItemAddEdit.Name = "UiButtonInventoryItemAddEdit"
        Me.UiButtonInventoryItemAddEdit.ShowFocusRectangle = False
        Me.UiButtonInventoryItemAddEdit.Size = New System.Drawing.Size(128, 64)
        Me.UiButtonInventoryItemAddEdit.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonInventoryItemAddEdit.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonInventoryItemAddEdit.TabIndex = 12
        Me.UiButtonInventoryItemAddEdit.Text = "Inventory Item Add/Edit"
        Me.UiButtonInventoryItemAddEdit.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButtonInventoryItemAddEdit.UseThemes = False
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.White
        Me.Panel18.Controls.Add(Me.UiButton17)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel18.Location = New System.Drawing.Point(280, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(40, 64)
        Me.Panel18.TabIndex = 11
        '
        'UiButton17
        '
        Me.UiButton17.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButton17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiButton17.FlatBorderColor = System.Drawing.Color.White
        Me.UiButton17.HighlightActiveButton = False
        Me.UiButton17.Image = CType(resources.GetObject("UiButton17.Image"), System.Drawing.Image)
        Me.UiButton17.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.UiButton17.ImageSize = New System.Drawing.Size(28, 27)
        Me.UiButton17.Location = New System.Drawing.Point(0, 0)
        Me.UiButton17.Name = "UiButton17"
        Me.UiButton17.ShowFocusRectangle = False
        Me.UiButton17.Size = New System.Drawing.Size(40, 64)
        Me.UiButton17.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton17.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton17.TabIndex = 20
        Me.UiButton17.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButton17.UseThemes = False
        '
        'UiButtonAddEditContact
        '
        Me.UiButtonAddEditContact.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButtonAddEditContact.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButtonAddEditContact.FlatBorderColor = System.Drawing.Color.White
        Me.UiButtonAddEditContact.HighlightActiveButton = False
        Me.UiButtonAddEditContact.Image = CType(resources.GetObject("UiButtonAddEditContact.Image"), System.Drawing.Image)
        Me.UiButtonAddEditContact.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButtonAddEditContact.ImageSize = New System.Drawing.Size(32, 32)
        Me.UiButtonAddEditContact.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.UiButtonAddEditContact.Location = New System.Drawing.Point(168, 0)
        Me.UiButtonAddEditContact.Name = "UiButtonAddEditContact"
        Me.UiButtonAddEditContact.ShowFocusRectangle = False
        Me.UiButtonAddEditContact.Size = New System.Drawing.Size(112, 64)
        Me.UiButtonAddEditContact.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonAddEditContact.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonAddEditContact.TabIndex = 7
        Me.UiButtonAddEditContact.Text = "Contact Add/Edit"
        Me.UiButtonAddEditContact.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButtonAddEditContact.UseThemes = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Controls.Add(Me.UiButton2)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(136, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(32, 64)
        Me.Panel11.TabIndex = 6
        '
        'UiButton2
        '
        Me.UiButton2.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiButton2.FlatBorderColor = System.Drawing.Color.White
        Me.UiButton2.HighlightActiveButton = False
        Me.UiButton2.Image = CType(resources.GetObject("UiButton2.Image"), System.Drawing.Image)
        Me.UiButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.UiButton2.ImageSize = New System.Drawing.Size(28, 27)
        Me.UiButton2.Location = New System.Drawing.Point(0, 0)
        Me.UiButton2.Name = "UiButton2"
        Me.UiButton2.ShowFocusRectangle = False
        Me.UiButton2.Size = New System.Drawing.Size(32, 64)
        Me.UiButton2.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton2.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButton2.TabIndex = 21
        Me.UiButton2.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButton2.UseThemes = False
        '
        'UiButtonStart
        '
        Me.UiButtonStart.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.UiButtonStart.Dock = System.Windows.Forms.DockStyle.Left
        Me.UiButtonStart.FlatBorderColor = System.Drawing.Color.White
        Me.UiButtonStart.HighlightActiveButton = False
        Me.UiButtonStart.Image = CType(resources.GetObject("UiButtonStart.Image"), System.Drawing.Image)
        Me.UiButtonStart.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
        Me.UiButtonStart.ImageSize = New System.Drawing.Size(24, 24)
        Me.UiButtonStart.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.UiButtonStart.Location = New System.Drawing.Point(0, 0)
        Me.UiButtonStart.Name = "UiButtonStart"
        Me.UiButtonStart.ShowFocusRectangle = False
        Me.UiButtonStart.Size = New System.Drawing.Size(136, 64)
        Me.UiButtonStart.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonStart.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.UiButtonStart.TabIndex = 2
        Me.UiButtonStart.Text = "Start"
        Me.UiButtonStart.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.UiButtonStart.UseThemes = False
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, -64)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(616, 64)
        Me.Panel6.TabIndex = 5
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(616, 0)
        Me.Panel8.TabIndex = 7
        '
        'AdminMap
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Name = "AdminMap"
        Me.Size = New System.Drawing.Size(616, 160)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
