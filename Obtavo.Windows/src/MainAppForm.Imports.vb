Imports System.net
Imports Obtavo.Businesslogic
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.Common
Imports Obtavo.Winapp.Controls

Partial Public Class MainAppForm
    Inherits TaskForm
    Implements IProgrssBarIndicator


End Class
