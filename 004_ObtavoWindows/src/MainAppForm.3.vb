Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI

Partial Public Class MainAppForm
    Inherits TaskForm
    Implements IProgrssBarIndicator

End Class
