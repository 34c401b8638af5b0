''' <summary>
''' A task the TaskBroadcaster registers and drives: panes (IsPane True) and the forms and
''' controls that share their broadcaster. TaskIdentifier keys the registration; ParentTask
''' decides which task may open while another is edited or modal.
''' </summary>
Public Interface ITaskListener

    ReadOnly Property TaskIdentifier() As String
    ReadOnly Property ParentTask() As ITaskListener
    ReadOnly Property IsEditable() As Boolean
    ReadOnly Property IsPane() As Boolean
    ReadOnly Property Broadcaster() As TaskBroadcaster
    Property IsModified() As Boolean

    Sub SetBroadcaster(ByVal broadcaster As TaskBroadcaster, ByVal ParamArray loadArgs() As Object)

End Interface
