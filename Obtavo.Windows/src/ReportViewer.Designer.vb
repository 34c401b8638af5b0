Partial Class ReportViewer
    Inherits Obtavo.Windows.TaskForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ReportViewerCtrl As CrystalDecisions.Windows.Forms.CrystalReportViewer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportViewer))
        Me.ReportViewerCtrl = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'ReportViewerCtrl
        '
        Me.ReportViewerCtrl.ActiveViewIndex = -1
        Me.ReportViewerCtrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewerCtrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReportViewerCtrl.DisplayGroupTree = False
        Me.ReportViewerCtrl.EnableDrillDown = False
        Me.ReportViewerCtrl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReportViewerCtrl.Location = New System.Drawing.Point(8, 0)
        Me.ReportViewerCtrl.Name = "ReportViewerCtrl"
        Me.ReportViewerCtrl.SelectionFormula = ""
        Me.ReportViewerCtrl.ShowCloseButton = False
        Me.ReportViewerCtrl.ShowGroupTreeButton = False
        Me.ReportViewerCtrl.ShowPrintButton = False
        Me.ReportViewerCtrl.Size = New System.Drawing.Size(520, 416)
        Me.ReportViewerCtrl.TabIndex = 0
        Me.ReportViewerCtrl.Tag = ""
        Me.ReportViewerCtrl.ViewTimeSelectionFormula = ""
        '
        'ReportViewer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 414)
        Me.Controls.Add(Me.ReportViewerCtrl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ReportViewer"
        Me.Text = "WMSmart Report Viewer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
