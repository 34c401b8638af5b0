Imports Obtavo.WinControls.ReportViewer
Imports Obtavo.Windows.Forms.Data
Imports Obtavo.Windows.Forms.Classes
Imports Obtavo.Windows.Forms.Helper
Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.Enums
Imports Obtavo.Windows.Forms.Panes.Args.InvoiceTransactionData
Imports Obtavo.Windows.Forms.Panes.Args.AutomaticRecalculateData
Imports Obtavo.Windows.Forms.Panes.Args.IndividualCalcQueryType
Imports Obtavo.Common

Imports System.Drawing.Drawing2D

Namespace Forms.Panes
    Partial Public Class InvoiceAddPane
        Inherits GenericPane

#Region "Events"

#End Region

#Region "Event Methods"
#End Region

#Region "Methods"

#End Region

    End Class ' InvoiceAddPane
End Namespace
