Namespace Forms.Panes
Partial Public Class WorkOrderViewPane
    Inherits GenericPane

End Class
End Namespace
