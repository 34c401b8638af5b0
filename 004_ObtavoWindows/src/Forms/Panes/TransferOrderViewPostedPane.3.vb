Namespace Forms.Panes

    Partial Public Class TransferOrderViewPostedPane
        Inherits GenericPane

    End Class

End Namespace
