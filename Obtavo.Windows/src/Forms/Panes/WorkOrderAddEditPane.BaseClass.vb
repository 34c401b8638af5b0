Imports Obtavo.Common
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Partial Public Class WorkOrderAddEditPane
    Inherits GenericPane


#Region " Windows Form Designer generated code "

#End Region

End Class
End Namespace
