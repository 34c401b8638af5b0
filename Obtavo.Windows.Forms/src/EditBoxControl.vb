''' <summary>
''' Wraps a Janus EditBox in a user control and forwards Text, ReadOnly, Multiline, ScrollBars,
''' MaxLength and the size properties to it. Back color is kept as two stored colors, one for
''' editable and one for read-only. UpdateBackColor paints whichever matches the inner box's
''' ReadOnly state onto both the control and the inner box, and the setters of BackColor,
''' ReadOnlyBackColor and ReadOnly each call it. The control's own size follows the inner box
''' through its Resize handler.
''' </summary>
Public Class EditBoxControl
    Inherits System.Windows.Forms.UserControl

#Region "Private Properties"

    ''' <summary>
    ''' Until BackColor is assigned this holds the default empty Color, which is what editable mode
    ''' paints.
    ''' </summary>
    Private _EditableBackColor As Color
    Private _ReadOnlyBackColor As Color = Color.WhiteSmoke

#End Region

#Region "Properties"

    ''' <summary>
    ''' Overrides the Text property, so that it shows the text of the internal edit box. 
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("Appearance"), _
     System.ComponentModel.Browsable(True)> _
    Public Overrides Property Text() As String
        Get
            Return Me.InternalEditBox.Text
        End Get
        Set(ByVal value As String)
            Me.InternalEditBox.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Get returns the stored editable color, which is not the color shown while ReadOnly is True.
    ''' </summary>
    Public Overloads Overrides Property BackColor() As Color
        Get
            Return _EditableBackColor
        End Get
        Set(ByVal value As Color)
            _EditableBackColor = value
            UpdateBackColor()
        End Set
    End Property

    ''' <summary>
    ''' Background color to use when the text box is in Read-only mode
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.DefaultValueAttribute(GetType(Color), "WhiteSmoke")> _
    Public Property ReadOnlyBackColor() As Color
        Get
            Return _ReadOnlyBackColor
        End Get
        Set(ByVal value As Color)
            _ReadOnlyBackColor = value
            UpdateBackColor()
        End Set
    End Property

    <System.ComponentModel.Browsable(True), _
    System.ComponentModel.Category("Behavior")> _
    Public Shadows Property [ReadOnly]() As Boolean
        Get
            Return _InternalEditBox.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            _InternalEditBox.ReadOnly = value
            UpdateBackColor()
        End Set
    End Property

    ''' <summary>
    ''' Shadows the control's Size and writes to the inner box; when the box's size changes, its
    ''' Resize handler copies the new size to the control itself.
    ''' </summary>
    Public Shadows Property Size() As Size
        Get
            Return _InternalEditBox.Size
        End Get
        Set(ByVal value As Size)
            _InternalEditBox.Size = value
        End Set
    End Property

    Public Shadows Property Width() As Integer
        Get
            Return _InternalEditBox.Width
        End Get
        Set(ByVal value As Integer)
            _InternalEditBox.Width = value
        End Set
    End Property

    Public Shadows Property Height() As Integer
        Get
            Return _InternalEditBox.Height
        End Get
        Set(ByVal value As Integer)
            _InternalEditBox.Height = value
        End Set
    End Property

    <System.ComponentModel.BrowsableAttribute(True), _
    System.ComponentModel.CategoryAttribute("Behavior"), _
    System.ComponentModel.DefaultValueAttribute(CType(True, Boolean))> _
    Public Property Multiline() As Boolean
        Get
            Return Me.InternalEditBox.Multiline
        End Get
        Set(ByVal value As Boolean)
            Me.InternalEditBox.Multiline = value
        End Set
    End Property

    Public Property ScrollBars() As ScrollBars
        Get
            Return Me.InternalEditBox.ScrollBars
        End Get
        Set(ByVal value As ScrollBars)
            Me.InternalEditBox.ScrollBars = value
        End Set
    End Property

    ''' <summary>
    ''' Just a demo on how to expose an internal control as a public property
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property InternalEditBox() As Janus.Windows.GridEX.EditControls.EditBox
        Get
            Return _InternalEditBox
        End Get
    End Property

    ''' <summary>
    ''' Exposed as a String: the setter converts with CInt, so "50" sets 50 and non-numeric text
    ''' throws.
    ''' </summary>
    Public Property MaxLength() As String
        Get
            Return Me.InternalEditBox.MaxLength
        End Get
        Set(ByVal value As String)
            Me.InternalEditBox.MaxLength = CInt(value)
        End Set
    End Property

#End Region

#Region "Private Methods"

    Private Sub UpdateBackColor()
        Dim currentColor As Color
        If Me.ReadOnly Then
            currentColor = Me.ReadOnlyBackColor
        Else
            currentColor = Me.BackColor
        End If

        MyBase.BackColor = currentColor
        _InternalEditBox.BackColor = currentColor
    End Sub

#End Region

#Region "Methods"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        UpdateBackColor()
        ' Size here is the shadowed property, so this assigns the inner box its own current size.
        Size = _InternalEditBox.Size

    End Sub

#End Region

    Private Sub InternalEditBox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles _InternalEditBox.Resize
        ' MyBase.Size sizes the user control itself; the shadowed Size would write back into the
        ' inner box.
        MyBase.Size = _InternalEditBox.Size
    End Sub
End Class
