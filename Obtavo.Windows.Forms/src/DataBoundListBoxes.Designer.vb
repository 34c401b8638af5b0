Partial Class DataBoundListBoxes
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonMoveRight As Janus.Windows.EditControls.UIButton
    Friend WithEvents ButtonMoveRightAll As Janus.Windows.EditControls.UIButton
    Friend WithEvents ButtonMoveLeftAll As Janus.Windows.EditControls.UIButton
    Friend WithEvents ButtonMoveLeft As Janus.Windows.EditControls.UIButton
    Friend WithEvents PanelCaption As System.Windows.Forms.Panel
    Friend WithEvents PanelSource As System.Windows.Forms.Panel
    Friend WithEvents PanelButtons As System.Windows.Forms.Panel
    Friend WithEvents PanelTarget As System.Windows.Forms.Panel
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents SourceGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents TargetGrid As Obtavo.Windows.Forms.DataGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SourceLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataBoundListBoxes))
        Dim TargetLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.ButtonMoveLeftAll = New Janus.Windows.EditControls.UIButton
        Me.ButtonMoveRightAll = New Janus.Windows.EditControls.UIButton
        Me.ButtonMoveLeft = New Janus.Windows.EditControls.UIButton
        Me.ButtonMoveRight = New Janus.Windows.EditControls.UIButton
        Me.PanelCaption = New System.Windows.Forms.Panel
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.PanelSource = New System.Windows.Forms.Panel
        Me.SourceGrid = New Obtavo.Windows.Forms.DataGrid
        Me.PanelButtons = New System.Windows.Forms.Panel
        Me.PanelTarget = New System.Windows.Forms.Panel
        Me.TargetGrid = New Obtavo.Windows.Forms.DataGrid
        Me.PanelCaption.SuspendLayout()
        Me.PanelSource.SuspendLayout()
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtons.SuspendLayout()
        Me.PanelTarget.SuspendLayout()
        CType(Me.TargetGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonMoveLeftAll
        '
        Me.ButtonMoveLeftAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ButtonMoveLeftAll.Location = New System.Drawing.Point(0, 106)
        Me.ButtonMoveLeftAll.Name = "ButtonMoveLeftAll"
        Me.ButtonMoveLeftAll.Size = New System.Drawing.Size(56, 16)
        Me.ButtonMoveLeftAll.TabIndex = 5
        Me.ButtonMoveLeftAll.Text = "<<"
        Me.ButtonMoveLeftAll.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ButtonMoveRightAll
        '
        Me.ButtonMoveRightAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ButtonMoveRightAll.Location = New System.Drawing.Point(0, 88)
        Me.ButtonMoveRightAll.Name = "ButtonMoveRightAll"
        Me.ButtonMoveRightAll.Size = New System.Drawing.Size(56, 16)
        Me.ButtonMoveRightAll.TabIndex = 4
        Me.ButtonMoveRightAll.Text = ">>"
        Me.ButtonMoveRightAll.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ButtonMoveLeft
        '
        Me.ButtonMoveLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ButtonMoveLeft.Location = New System.Drawing.Point(0, 58)
        Me.ButtonMoveLeft.Name = "ButtonMoveLeft"
        Me.ButtonMoveLeft.Size = New System.Drawing.Size(56, 16)
        Me.ButtonMoveLeft.TabIndex = 3
        Me.ButtonMoveLeft.Text = "<-"
        Me.ButtonMoveLeft.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ButtonMoveRight
        '
        Me.ButtonMoveRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ButtonMoveRight.Location = New System.Drawing.Point(0, 40)
        Me.ButtonMoveRight.Name = "ButtonMoveRight"
        Me.ButtonMoveRight.Size = New System.Drawing.Size(56, 16)
        Me.ButtonMoveRight.TabIndex = 2
        Me.ButtonMoveRight.Text = "->"
        Me.ButtonMoveRight.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'PanelCaption
        '
        Me.PanelCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelCaption.Controls.Add(Me.DescriptionLabel)
        Me.PanelCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCaption.Location = New System.Drawing.Point(0, 0)
        Me.PanelCaption.Name = "PanelCaption"
        Me.PanelCaption.Padding = New System.Windows.Forms.Padding(20, 1, 20, 1)
        Me.PanelCaption.Size = New System.Drawing.Size(440, 32)
        Me.PanelCaption.TabIndex = 3
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DescriptionLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(20, 1)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(400, 30)
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelSource
        '
        Me.PanelSource.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelSource.Controls.Add(Me.SourceGrid)
        Me.PanelSource.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelSource.Location = New System.Drawing.Point(0, 32)
        Me.PanelSource.Name = "PanelSource"
        Me.PanelSource.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelSource.Size = New System.Drawing.Size(192, 208)
        Me.PanelSource.TabIndex = 4
        '
        'SourceGrid
        '
        Me.SourceGrid.ByWhichColumnToSort = Nothing
        Me.SourceGrid.ColumnAutoResize = True
        Me.SourceGrid.ColumnToSort = Nothing
        Me.SourceGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SourceGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.[Default]
        Me.SourceGrid.EmptyMessage = "No entries available"
        Me.SourceGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.SourceGrid.GridLines = Janus.Windows.GridEX.GridLines.None
        Me.SourceGrid.GroupByBoxVisible = False
        Me.SourceGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.SourceGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.SourceGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        SourceLayout.IsCurrentLayout = True
        SourceLayout.Key = "SourceLayout"
        SourceLayout.LayoutString = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Name""><DataMember>Name</DataMember><EditType>NoEdit</EditType><Key>Name</Key><Position>0</Position><SelectableCells>None</SelectableCells><Width>180</Width></Column0></Columns><GroupCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>0</ColIndex><SortOrder>Descending</SortOrder></SortKey0></SortKeys><HeaderFormatStyle><Font>Microsoft Sans Serif, 8.25pt</Font><FontBold>False</FontBold></HeaderFormatStyle></RootTable><RowWithErrorsFormatStyle><PredefinedStyle>RowWithErrorsFormatStyle</PredefinedStyle></RowWithErrorsFormatStyle><LinkFormatStyle><PredefinedStyle>LinkFormatStyle</PredefinedStyle></LinkFormatStyle><CardCaptionFormatStyle><PredefinedStyle>CardCaptionFormatStyle</PredefinedStyle></CardCaptionFormatStyle><GroupByBoxFormatStyle><PredefinedStyle>GroupByBoxFormatStyle</PredefinedStyle></GroupByBoxFormatStyle><GroupByBoxInfoFormatStyle><PredefinedStyle>GroupByBoxInfoFormatStyle</PredefinedStyle></GroupByBoxInfoFormatStyle><GroupRowFormatStyle><PredefinedStyle>GroupRowFormatStyle</PredefinedStyle></GroupRowFormatStyle><HeaderFormatStyle><FontBold>True</FontBold><PredefinedStyle>HeaderFormatStyle</PredefinedStyle></HeaderFormatStyle><PreviewRowFormatStyle><PredefinedStyle>PreviewRowFormatStyle</PredefinedStyle></PreviewRowFormatStyle><RowFormatStyle><PredefinedStyle>RowFormatStyle</PredefinedStyle></RowFormatStyle><SelectedFormatStyle><PredefinedStyle>SelectedFormatStyle</PredefinedStyle></SelectedFormatStyle><SelectedInactiveFormatStyle><PredefinedStyle>SelectedInactiveFormatStyle</PredefinedStyle></SelectedInactiveFormatStyle><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><VisualStyle>Office2003</VisualStyle><AllowDelete>False</AllowDelete><ColumnAutoResize>True</ColumnAutoResize><GridLines>None</GridLines><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><TabKeyBehavior>ControlNavigation</TabKeyBehavior></GridEXLayoutData>"
        Me.SourceGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {SourceLayout})
        Me.SourceGrid.Location = New System.Drawing.Point(5, 5)
        Me.SourceGrid.Name = "SourceGrid"
        Me.SourceGrid.ShowEmptyMessage = False
        Me.SourceGrid.Size = New System.Drawing.Size(182, 198)
        Me.SourceGrid.TabIndex = 1
        Me.SourceGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.SourceGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'PanelButtons
        '
        Me.PanelButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelButtons.Controls.Add(Me.ButtonMoveRightAll)
        Me.PanelButtons.Controls.Add(Me.ButtonMoveLeft)
        Me.PanelButtons.Controls.Add(Me.ButtonMoveRight)
        Me.PanelButtons.Controls.Add(Me.ButtonMoveLeftAll)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelButtons.Location = New System.Drawing.Point(192, 32)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(56, 208)
        Me.PanelButtons.TabIndex = 5
        '
        'PanelTarget
        '
        Me.PanelTarget.Controls.Add(Me.TargetGrid)
        Me.PanelTarget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTarget.Location = New System.Drawing.Point(248, 32)
        Me.PanelTarget.Name = "PanelTarget"
        Me.PanelTarget.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelTarget.Size = New System.Drawing.Size(192, 208)
        Me.PanelTarget.TabIndex = 6
        '
        'TargetGrid
        '
        Me.TargetGrid.ByWhichColumnToSort = Nothing
        Me.TargetGrid.ColumnAutoResize = True
        Me.TargetGrid.ColumnToSort = Nothing
        Me.TargetGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TargetGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.[Default]
        Me.TargetGrid.EmptyMessage = "No entries available"
        Me.TargetGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TargetGrid.GridLines = Janus.Windows.GridEX.GridLines.None
        Me.TargetGrid.GroupByBoxVisible = False
        Me.TargetGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.TargetGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.TargetGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TargetGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        TargetLayout.IsCurrentLayout = True
        TargetLayout.Key = "TargetLayout"
        TargetLayout.LayoutString = "<GridEXLayoutData><RootTable><Columns Collection=""true""><Column0 ID=""Name""><DataMember>Name</DataMember><EditType>NoEdit</EditType><Key>Name</Key><Position>0</Position><SelectableCells>None</SelectableCells><Width>180</Width></Column0></Columns><GroupCondition ID="""" /><SortKeys Collection=""true""><SortKey0 ID=""SortKey0""><ColIndex>0</ColIndex><SortOrder>Descending</SortOrder></SortKey0></SortKeys><HeaderFormatStyle><Font>Microsoft Sans Serif, 8.25pt</Font><FontBold>False</FontBold></HeaderFormatStyle></RootTable><RowWithErrorsFormatStyle><PredefinedStyle>RowWithErrorsFormatStyle</PredefinedStyle></RowWithErrorsFormatStyle><LinkFormatStyle><PredefinedStyle>LinkFormatStyle</PredefinedStyle></LinkFormatStyle><CardCaptionFormatStyle><PredefinedStyle>CardCaptionFormatStyle</PredefinedStyle></CardCaptionFormatStyle><GroupByBoxFormatStyle><PredefinedStyle>GroupByBoxFormatStyle</PredefinedStyle></GroupByBoxFormatStyle><GroupByBoxInfoFormatStyle><PredefinedStyle>GroupByBoxInfoFormatStyle</PredefinedStyle></GroupByBoxInfoFormatStyle><GroupRowFormatStyle><PredefinedStyle>GroupRowFormatStyle</PredefinedStyle></GroupRowFormatStyle><HeaderFormatStyle><FontBold>True</FontBold><PredefinedStyle>HeaderFormatStyle</PredefinedStyle></HeaderFormatStyle><PreviewRowFormatStyle><PredefinedStyle>PreviewRowFormatStyle</PredefinedStyle></PreviewRowFormatStyle><RowFormatStyle><PredefinedStyle>RowFormatStyle</PredefinedStyle></RowFormatStyle><SelectedFormatStyle><PredefinedStyle>SelectedFormatStyle</PredefinedStyle></SelectedFormatStyle><SelectedInactiveFormatStyle><PredefinedStyle>SelectedInactiveFormatStyle</PredefinedStyle></SelectedInactiveFormatStyle><WatermarkImage /><Font>Microsoft Sans Serif, 8.25pt</Font><ControlStyle /><VisualStyle>Office2003</VisualStyle><AllowDelete>False</AllowDelete><ColumnAutoResize>True</ColumnAutoResize><GridLines>None</GridLines><GroupByBoxVisible>False</GroupByBoxVisible><HideSelection>Highlight</HideSelection><TabKeyBehavior>ControlNavigation</TabKeyBehavior></GridEXLayoutData>"
        Me.TargetGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {TargetLayout})
        Me.TargetGrid.Location = New System.Drawing.Point(5, 5)
        Me.TargetGrid.Name = "TargetGrid"
        Me.TargetGrid.ShowEmptyMessage = False
        Me.TargetGrid.Size = New System.Drawing.Size(182, 198)
        Me.TargetGrid.TabIndex = 6
        Me.TargetGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.TargetGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'DataBoundListBoxes
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Controls.Add(Me.PanelTarget)
        Me.Controls.Add(Me.PanelButtons)
        Me.Controls.Add(Me.PanelSource)
        Me.Controls.Add(Me.PanelCaption)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Name = "DataBoundListBoxes"
        Me.Size = New System.Drawing.Size(440, 240)
        Me.PanelCaption.ResumeLayout(False)
        Me.PanelSource.ResumeLayout(False)
        CType(Me.SourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        Me.PanelTarget.ResumeLayout(False)
        CType(Me.TargetGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
