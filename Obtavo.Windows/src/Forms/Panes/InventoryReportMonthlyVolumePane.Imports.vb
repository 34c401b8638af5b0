#Region " Imports "

Imports Obtavo.Windows.Forms.Panes
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX
Imports Janus.Windows.EditControls
Imports Obtavo.Common.ObtavoException
Imports Obtavo.WinControls


#End Region

Namespace Forms.Panes
    Partial Public Class InventoryReportMonthlyVolumePane
        Inherits GenericPane

    End Class
End Namespace
