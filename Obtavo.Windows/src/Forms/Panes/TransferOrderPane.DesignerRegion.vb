Option Strict On
Imports System.Math
Imports Obtavo.Security
Imports Obtavo.Common.Mathematics
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX
Imports Obtavo.Common
Imports System.ComponentModel
Imports System.Threading
Imports Obtavo.Windows.Forms.Tabs
Imports Obtavo.Windows.Forms.Controls
Imports Obtavo.WinControls
Imports Obtavo.Common.Forms
Imports Obtavo.Windows.Forms.ReportForms

Namespace Forms.Panes

    Partial Public Class TransferOrderPane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

#End Region

    End Class

End Namespace
