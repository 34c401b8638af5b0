Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Namespace Forms.Panes
    Partial Public Class TransferOrderViewPane
        Inherits GenericPane

    End Class
End Namespace
