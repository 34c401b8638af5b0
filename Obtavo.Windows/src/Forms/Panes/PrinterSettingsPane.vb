' Fills the pane's printer combo box with the names of the printers installed on this machine each
' time the pane loads.
Imports Obtavo.BusinessLogic
Imports System.Drawing.Printing
Imports Obtavo.Windows.Forms.Configuration

Namespace Forms.Panes
Public Class PrinterSettingsPane


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Dim _printername As String
        Dim _printer As New ArrayList
        For Each _printername In PrinterSettings.InstalledPrinters
            _printer.Add(_printername)
        Next
        ' An empty list is bound when no printers are installed.
        Me.PrintersMultiColumnCombo.DataSource = _printer
    End Sub

End Class
End Namespace
