' Wraps a Janus numeric edit box in a user control so it can be placed and handled as one control.
' Each property reads and writes straight through to that inner box, so the wrapper keeps no state
' of its own.
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.GridEX

Public Class NumericEditBoxControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Text, Font and both colors are overridden so that setting them on the wrapper changes the
    ''' inner box instead of only the container around it.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return Me.CastomNumericEditBox.Text
        End Get
        Set(ByVal value As String)
            Me.CastomNumericEditBox.Text = value
        End Set
    End Property
    Public Overrides Property Font() As System.Drawing.Font
        Get
            Return Me.CastomNumericEditBox.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me.CastomNumericEditBox.Font = value
        End Set
    End Property
    Public Overrides Property BackColor() As System.Drawing.Color
        Get
            Return Me.CastomNumericEditBox.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me.CastomNumericEditBox.BackColor = value
        End Set
    End Property
    Public Overrides Property ForeColor() As System.Drawing.Color
        Get
            Return Me.CastomNumericEditBox.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me.CastomNumericEditBox.ForeColor = value
        End Set
    End Property
    ''' <summary>
    ''' Value is typed as Object and passes the inner box's value through unchanged; ValueType sets
    ''' which numeric kind that box holds.
    ''' </summary>
    Public Property Value() As Object
        Get
            Return Me.CastomNumericEditBox.Value
        End Get
        Set(ByVal value As Object)
            Me.CastomNumericEditBox.Value = value
        End Set
    End Property
    Public Property ValueType() As NumericEditValueType
        Get
            Return Me.CastomNumericEditBox.ValueType
        End Get
        Set(ByVal Value As NumericEditValueType)
            Me.CastomNumericEditBox.ValueType = Value
        End Set
    End Property

End Class
