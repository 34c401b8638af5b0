Imports Obtavo.Windows.Forms

Namespace Forms.Panes
    Partial Public Class RepackageOrderViewPane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

#End Region

    End Class
End Namespace
