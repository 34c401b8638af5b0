Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic


Namespace Forms.Panes

    Partial Public Class WarehouseManagerPane
        Inherits GenericPane

    End Class


End Namespace
