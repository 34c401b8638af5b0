#Region " Imports "

Imports Obtavo.BusinessLogic

Imports Obtavo.Windows.Forms.WinControls.MessageType

#End Region

Namespace Forms.Panes

    Partial Public Class MasterCartonRatioPane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

#End Region


    End Class

End Namespace
