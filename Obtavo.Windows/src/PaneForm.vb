' Shows one GenericPane inside a window opened modally. Each OpenModalPane overload fills in zero
' for the timeouts it omits and passes on to the five-argument version. That version stores the
' pane, sizes the form from it, then calls OpenModal. The stored pane must be set before
' OpenModal, because the Load handler reads it to add the pane and set the title.
Imports Obtavo.Windows.Forms.Panes

Public Class PaneForm

#Region "Contructor"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Initialize general variables
        _ModalPane = Nothing

    End Sub

#End Region

    ''' <summary>
    ''' Holds the pane being shown; Nothing until OpenModalPane stores one, and read by the Load
    ''' handler and UpdateTitle.
    ''' </summary>
    Private WithEvents _ModalPane As GenericPane

    Public Overloads Function OpenModalPane(ByVal owner As System.Windows.Forms.IWin32Window, _
                                            ByVal pane As GenericPane, _
                                            ByVal ParamArray loadArgs() As Object) _
                                            As System.Windows.Forms.DialogResult

        ' Both timeouts default to zero through the chain of overloads.
        Return Me.OpenModalPane(owner, 0, pane, loadArgs)

    End Function

    Public Overloads Function OpenModalPane(ByVal owner As System.Windows.Forms.IWin32Window, _
                                            ByVal closeTimeout As Integer, _
                                            ByVal pane As GenericPane, _
                                            ByVal ParamArray loadArgs() As Object) _
                                            As System.Windows.Forms.DialogResult

        Return Me.OpenModalPane(owner, closeTimeout, 0, pane, loadArgs)

    End Function

    ''' <exception cref="System.ArgumentException">
    ''' The specified <paramref name="pane"/> is null
    ''' </exception>
    Public Overloads Function OpenModalPane(ByVal owner As System.Windows.Forms.IWin32Window, _
                                            ByVal closeTimeout As Integer, _
                                            ByVal transparencyTimeout As Integer, _
                                            ByVal pane As GenericPane, _
                                            ByVal ParamArray loadArgs() As Object) _
                                            As System.Windows.Forms.DialogResult

        Me.CloseTimeout = closeTimeout
        Me.TransparencyTimeout = transparencyTimeout
        Me._ModalPane = pane

        Dim width As Integer = pane.Size.Width
        Dim height As Integer = pane.Size.Height

        ' Example: a 300x200 pane gives a 306x230 bordered form, or a 300x198 borderless one.
        If Me.FormBorderStyle <> System.Windows.Forms.FormBorderStyle.None Then
            'Adjust for the size of the border
            'and the title bar.
            width = width + 6
            height = height + 30
        Else
            'Adjust for the extra bottom border
            height = height - 2
        End If

        ' Filling the form lets the pane track the form size set just below.
        pane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Size = New Size(width, height)

        ' With no owner the form centres on the screen; otherwise its start position is left
        ' unchanged.
        If owner Is Nothing Then
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If

        Return Me.OpenModal(owner, pane, loadArgs)

    End Function

    Public Overrides Sub UpdateTitle()

        Me.Text = _ModalPane.Title

    End Sub

    Protected Overrides Function GetTaskIdentifier() As String

        ' The "FORM_" prefix marks identifiers created by this form.
        Return "FORM_" & Broadcaster.GetNewTaskIdentifier()

    End Function

    Private Sub PaneForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception here is discarded, so a failure leaves the form open without the pane or
        ' its title.
        Try
            'Assign the text
            Me.Text = _ModalPane.Title

            'Add the pane
            Me.Controls.Add(_ModalPane)

        Catch ex As Exception
            'Do nothing
        End Try

    End Sub

    Private Sub ResizeForm(ByVal formSize As Drawing.Size)

        Me.Size = formSize

    End Sub

End Class
