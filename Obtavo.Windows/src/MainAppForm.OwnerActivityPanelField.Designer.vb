Imports System.Drawing.Printing
Imports WMSmart.BusinessLogicModule
Imports Microsoft.Win32
Imports System.Data.SqlClient

Partial Public Class MainAppForm
    Inherits TaskForm


#Region " Component Designer Generated Code - Master Form "


    ''' <summary>
    ''' Protected rather than Friend so that forms inheriting from this one can reach the owner
    ''' activity panel. WithEvents also lets their Handles clauses bind to its events.
    ''' </summary>
    Protected WithEvents OwnerActivityUPanel As Janus.Windows.UI.Dock.UIPanel


#End Region



End Class
