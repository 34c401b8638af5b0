' Handles the command bar clicks of a purchase order viewing pane. When one of the three
' print-type commands on the WO bar is clicked, it is disabled and stored in a shared field, and
' the timer is started. The timer's next tick re-enables that command and stops the timer. The
' purchase order bar sends add, close, grid print and refresh to pane methods, while edit and
' deliver options do nothing.
Option Explicit On

#Region " Imports "

Imports Obtavo.Common.MessageUtility
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls

#End Region

Namespace Forms.Panes

    Public Class PurchaseOrderViewPane

        ''' <summary>
        ''' Only the most recently clicked print command is tracked; FocusTimer_Tick reads it.
        ''' </summary>
        Private _CurrClickedCommand As New Janus.Windows.UI.CommandBars.UICommand

#Region " Events "

        ''' <summary>
        ''' Only clears IsAsyncMethod; no data is loaded here.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            IsAsyncMethod = False
        End Sub

#Region " WO Command bars "

        Private Sub PrintWOCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles PrintWOCommandBar.CommandClick
            ' Keys other than these three are ignored. Each handled command stays disabled until
            ' FocusTimer ticks.
            Select Case e.Command.Key
                Case "CommandPrintPurchaseOrder"
                    CommandPrintPurchaseOrder.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
                    _CurrClickedCommand = CommandPrintPurchaseOrder
                    FocusTimer.Start()

                Case COMMAND_BillOfLading
                    CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
                    _CurrClickedCommand = CommandBillOfLading
                    FocusTimer.Start()

                Case COMMAND_PackingList
                    CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
                    _CurrClickedCommand = CommandPackingList
                    FocusTimer.Start()
            End Select
        End Sub

        Private Sub PurchaseOrderCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles PurchaseOrderCommandBar.CommandClick
            Select Case e.Command.Key
                Case COMMAND_Add
                    OpenSubPane("Obtavo.Windows.Forms.Panes.PurchaseOrderAddPane", True)

                Case COMMAND_Edit

                Case COMMAND_Close
                    ClosePane()
                Case COMMAND_PrintGrid
                    PrintGrid(PurchaseOrdersDataGrid, "Warehouse Managers")
                Case COMMAND_Refresh
                    PerformManualRefresh()
                Case COMMAND_DeliverOptions

            End Select
        End Sub

        ''' <summary>
        ''' Re-enables the stored command and stops the timer, so there is one tick per click.
        ''' </summary>
        Private Sub FocusTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FocusTimer.Tick
            _CurrClickedCommand.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
            FocusTimer.Stop()
        End Sub

#End Region

#End Region
    End Class
End Namespace
