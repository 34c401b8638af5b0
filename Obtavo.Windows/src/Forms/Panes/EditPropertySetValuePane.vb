' A task pane that plugs into the GenericPane load, retrieve, bind and save cycle, where
' retrieving and binding do nothing and saving always reports success. Its command bar handler
' turns Save and Close clicks into a modal result on the hosting TaskForm.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Public Class EditPropertySetValuePane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' Indicate that this pane will load data asynchronously
        Me.IsAsyncMethod = True
    End Sub

    ''' <summary>
    ''' Retrieves the data to be used in the pane
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
    End Sub


    ''' <summary>
    ''' Binds the retrieved data to the controls on the pane
    ''' </summary>
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

    End Sub

    ''' <summary>
    ''' Saves the data from the controls 
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        ' No control values are read, so the Save command always goes on to set an OK result.
        Return True
    End Function

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        ' The same identifier is returned whatever loadArgs holds.
        Return "Edit Property Set"
    End Function

    Private Sub UiCommandBarLocations_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        Dim TaskForm As TaskForm

        Select Case e.Command.Key
            Case COMMAND_Save
                If SaveData() Then
                    ' ParentForm is assigned to a TaskForm, so the pane must be hosted in a
                    ' TaskForm.
                    TaskForm = Me.ParentForm
                    TaskForm.SetModalResult(DialogResult.OK)
                End If


            Case COMMAND_Close
                Dim r As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Close Window", "Are you sure you want to perform this action?", "Closing the window without saving will cause all unsaved data to be lost.")

                ' Any answer other than Yes leaves the window open with unsaved edits intact.
                If r = DialogResult.Yes Then
                    TaskForm = Me.ParentForm
                    ' The Cancel result is set before Close, so the form already carries it when
                    ' it closes.
                    TaskForm.SetModalResult(DialogResult.Cancel)
                    TaskForm.Close()
                End If

        End Select


    End Sub




End Class
End Namespace
