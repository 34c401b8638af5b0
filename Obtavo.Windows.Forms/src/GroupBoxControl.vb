' Implements a group box that collapses to a fixed header height and expands back to a saved
' height. The constructor seeds that saved height from the layout. The Expanded property calls the
' same two click handlers the buttons use, so both paths share _GroupBoxHeight and the record of
' which button is enabled and on top. Collapsing must capture the height before shrinking it.
Imports System.Windows.Forms.VisualStyles
Imports System.Security.Permissions
Imports System.ComponentModel

''' <summary>
''' Collapsible group box. Collapsed, only a 16-pixel header strip shows. Expanding restores the
''' height the control had right before it was collapsed.
''' </summary>
Public Class GroupBoxControl

#Region "GroupBox Provate Variable Declarations"

    ''' <summary>
    ''' Height in pixels the control shrinks to when collapsed, leaving only the header strip
    ''' visible.
    ''' </summary>
    Const GROUPBOX_MIN_Height As Integer = 16

    Private _Title As String
    Private _Expanded As Boolean = True
    ''' <summary>
    ''' Height to restore on expand. It starts at the designer layout height in the constructor
    ''' and is captured again each time the control collapses.
    ''' </summary>
    Private _GroupBoxHeight As Integer
    Private _ButtonStyle As Janus.Windows.UI.VisualStyle
    Private _FrameStyle As Janus.Windows.EditControls.FrameStyle


#End Region

#Region "GroupBox Public Constructors"

    Public Sub New(ByVal Container As IContainer)
        Me.New()

        Container.Add(Me)

    End Sub

    Public Sub New()

        Me.InitializeComponent()
        ' Seeded here so the expanded branch below keeps the layout height instead of an unset
        ' zero.
        _GroupBoxHeight = Me.Height

        ' Title is unset at this point unless InitializeComponent assigned it, so the header
        ' normally shows only the two leading spaces.
        Me.GeneralGroupBox.Text = "  " & Title

        Me.CollapseButton.VisualStyle = Me.ButtonStyle
        Me.ExpandButton.VisualStyle = Me.ButtonStyle

        ' Reads the inner group box's frame style back so the FrameStyle property reports the
        ' layout setting rather than the enum default.
        _FrameStyle = Me.GeneralGroupBox.FrameStyle

        If Expanded = True Then
            Me.CollapseButton.BringToFront()
            Me.ExpandButton.Enabled = False
            Me.Height = _GroupBoxHeight
        Else
            Me.ExpandButton.BringToFront()
            Me.CollapseButton.Enabled = False
            Me.Height = GROUPBOX_MIN_Height
        End If

    End Sub

#End Region

#Region "GroupBox Public Properties"

    Private ReadOnly Property GroupBoxHeight()
        Get
            Return _GroupBoxHeight
        End Get
    End Property

    <Description("Determines GroupBox Text"), DefaultValue("Text")> _
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            ' The header text is built from this value, with room left for the button.
            _Title = value
            Me.GeneralGroupBox.Text = "  " & value
        End Set
    End Property

    <Description("Determines GroupBox Is Expanded or Collapsed "), DefaultValue(True)> _
    Public Property Expanded() As Boolean
        Get
            Return _Expanded
        End Get
        Set(ByVal value As Boolean)
            _Expanded = value
            ' ExpandButton is enabled exactly while collapsed, so True with it enabled means
            ' expand and False with it disabled means collapse. Any other call is a repeat request
            ' and is skipped, which keeps a second collapse from overwriting the saved height with
            ' 16.
            If value = Me.ExpandButton.Enabled Then
                If value Then
                    ExpandButton_Click(Me, EventArgs.Empty)
                Else
                    CollapseButton_Click(Me, EventArgs.Empty)
                End If
            End If
        End Set
    End Property

    <Description("Button Visual Style Definition"), DefaultValue(Janus.Windows.UI.VisualStyle.Office2007)> _
    Public Property ButtonStyle() As Janus.Windows.UI.VisualStyle
        Get
            Return _ButtonStyle
        End Get
        Set(ByVal value As Janus.Windows.UI.VisualStyle)
            ' Only stores the value; the buttons take this style in the constructor.
            _ButtonStyle = value
        End Set
    End Property

    <Description("GroupBox Frame Style Definition"), DefaultValue(Janus.Windows.EditControls.FrameStyle.Client)> _
    Public Property FrameStyle() As Janus.Windows.EditControls.FrameStyle
        Get
            Return _FrameStyle
        End Get
        Set(ByVal value As Janus.Windows.EditControls.FrameStyle)
            _FrameStyle = value
            Me.GeneralGroupBox.FrameStyle = value
        End Set
    End Property


#End Region

#Region "GroupBox Events"

    Private Sub CollapseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton.Click

        ' Captured before shrinking: at height 200 a collapse saves 200 and sets 16, and a later
        ' expand puts 200 back.
        _GroupBoxHeight = Me.Height
        Me.Height = GROUPBOX_MIN_Height
        Me.CollapseButton.Enabled = False
        Me.ExpandButton.Enabled = True
        Me.ExpandButton.BringToFront()

    End Sub

    Private Sub ExpandButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton.Click

        Me.Height = _GroupBoxHeight
        Me.ExpandButton.Enabled = False
        Me.CollapseButton.Enabled = True
        Me.CollapseButton.BringToFront()

    End Sub


#End Region

End Class
