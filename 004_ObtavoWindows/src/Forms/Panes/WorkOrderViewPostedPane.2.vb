Namespace Forms.Panes
Partial Public Class WorkOrderViewPostedPane
    Inherits GenericPane

End Class
End Namespace
