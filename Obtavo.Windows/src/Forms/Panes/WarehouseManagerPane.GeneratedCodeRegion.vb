Imports Obtavo.DBSchema
Imports Obtavo.BusinessLogic
Imports Obtavo.Common.Utilities
Imports Obtavo.Common.Utilities.DBUtility
Imports Obtavo.Common.Utilities.CollectionsUtility
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.BusinessLogic.DBXLate
Imports Janus.Windows.GridEX

Namespace Forms.Panes

Partial Public Class WarehouseManagerPane
    Inherits GenericPane

#Region "Ultrawin Generated Code"
#End Region

End Class

End Namespace
