<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserMap
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GeneralActivityImageList As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(UserMap))
        Me.GeneralActivityImageList = New System.Windows.Forms.ImageList(Me.components)
        '
        'GeneralActivityImageList
        '
        Me.GeneralActivityImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.GeneralActivityImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.GeneralActivityImageList.ImageStream = CType(resources.GetObject("GeneralActivityImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.GeneralActivityImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'UserMap
        '
        Me.Name = "UserMap"

    End Sub

End Class
