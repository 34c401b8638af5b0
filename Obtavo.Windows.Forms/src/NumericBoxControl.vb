' Wraps a Janus NumericEditBox in a container that passes Text, Value, ValueType, ReadOnly and
' sizing through to the inner box. Two colours are stored, one for editable and one for read-only,
' and UpdateBackColor paints whichever matches the current ReadOnly state onto both the container
' and the inner box. The container follows the inner box's size through its Resize handler. The
' inner box's ValueChanged and KeyUp events are re-raised with this control as sender.
Imports System.Windows.Forms

Public Class NumericBoxControl

    Private _EditableBackColor As System.Drawing.Color
    Private _ReadOnlyBackColor As System.Drawing.Color
    Public Event ValueChanged(ByVal Sender As Object, ByVal e As System.EventArgs)
    Public Event EKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        UpdateBackColor()
        Me.Size = Me.InternalNumericEditBox.Size
    End Sub

    Public Overrides Property Text() As String
        Get
            Return Me.InternalNumericEditBox.Text
        End Get
        Set(ByVal Value As String)
            Me.InternalNumericEditBox.Text = Value
        End Set
    End Property

    Public Overrides Property BackColor() As System.Drawing.Color
        Get
            ' Returns the stored editable colour, not the colour on screen. While ReadOnly is
            ' True, the control shows ReadOnlyBackColor but this getter still returns the editable
            ' one.
            Return Me._EditableBackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._EditableBackColor = Value
            Me.UpdateBackColor()
        End Set
    End Property

    Public Property ReadOnlyBackColor() As System.Drawing.Color
        Get
            Return Me._ReadOnlyBackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._ReadOnlyBackColor = Value
            Me.UpdateBackColor()
        End Set
    End Property

    Public Property [ReadOnly]() As Boolean
        Get
            Return Me.InternalNumericEditBox.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            Me.InternalNumericEditBox.ReadOnly = Value
            Me.UpdateBackColor()
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base Size for callers holding a NumericBoxControl reference. Setting it resizes
    ''' the inner box, and the Resize handler then resizes this control to match.
    ''' </summary>
    Public Overloads Property Size() As System.Drawing.Size
        Get
            Return Me.InternalNumericEditBox.Size
        End Get
        Set(ByVal Value As System.Drawing.Size)
            Me.InternalNumericEditBox.Size = Value
        End Set
    End Property

    Public Overloads Property Width() As Integer
        Get
            Return Me.InternalNumericEditBox.Width
        End Get
        Set(ByVal Value As Integer)
            Me.InternalNumericEditBox.Width = Value
        End Set
    End Property

    Public Overloads Property Height() As Integer
        Get
            Return Me.InternalNumericEditBox.Height
        End Get
        Set(ByVal Value As Integer)
            Me.InternalNumericEditBox.Height = Value
        End Set
    End Property

    Public Property Value() As Object
        Get
            Return Me.InternalNumericEditBox.Value
        End Get
        Set(ByVal Value As Object)
            Me.InternalNumericEditBox.Value = Value
        End Set
    End Property

    Public Property ValueType() As Janus.Windows.GridEX.NumericEditValueType
        Get
            Return Me.InternalNumericEditBox.ValueType
        End Get
        Set(ByVal Value As Janus.Windows.GridEX.NumericEditValueType)
            Me.InternalNumericEditBox.ValueType = Value
        End Set
    End Property

    ''' <summary>
    ''' Changes made directly on the returned box, such as setting its ReadOnly, bypass
    ''' UpdateBackColor, so the colours are not updated.
    ''' </summary>
    Public ReadOnly Property InteralEditBox() As Janus.Windows.GridEX.EditControls.NumericEditBox
        Get
            Return Me.InternalNumericEditBox
        End Get
    End Property

    ''' <summary>
    ''' Recomputed by the constructor, the two colour setters and the ReadOnly setter, and applied to both the control
    ''' and the inner box.
    ''' </summary>
    Private Sub UpdateBackColor()
        Dim effectiveColor As System.Drawing.Color
        If Me.ReadOnly Then
            effectiveColor = Me.ReadOnlyBackColor
        Else
            effectiveColor = Me.BackColor
        End If
        ' Writes through MyBase because the BackColor override only stores the editable colour and
        ' would call this method again.
        MyBase.BackColor = effectiveColor
        Me.InternalNumericEditBox.BackColor = effectiveColor
    End Sub

    Private Sub InternalNumericEditBox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles InternalNumericEditBox.Resize
        ' Uses MyBase.Size because the shadowing Size would write back to the inner box instead of
        ' resizing this control.
        MyBase.Size = Me.InternalNumericEditBox.Size
    End Sub

    Private Sub NumericBoxControl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InternalNumericEditBox.ValueChanged
        ' Re-raised with Me as sender so subscribers see this control rather than the inner box; e
        ' is passed on unchanged.
        RaiseEvent ValueChanged(Me, e)
    End Sub

    Private Sub InternalNumericEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles InternalNumericEditBox.KeyUp
        RaiseEvent EKeyUp(Me, e)
    End Sub

End Class
