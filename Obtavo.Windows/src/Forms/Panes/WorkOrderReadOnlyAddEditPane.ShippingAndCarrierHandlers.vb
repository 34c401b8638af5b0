' Lets the shipping info section of the read-only work order pane collapse and expand, and fills
' carrier grid rows with readable names. Collapsing and expanding shift the general tab's minimum
' scroll height by the same amount in opposite directions. The two handlers therefore stay
' balanced only while they alternate, which the swapped Enabled states of the two buttons enforce.
' The row handler reads the shared _WorkOrder's shipping references by grid row position.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
Partial Public Class WorkOrderReadOnlyAddEditPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Private Sub CollapseButton4_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles CollapseButton4.Click

        ' Shrinks the scrollable height by HEIGHT_SHIPPING_INFO minus HEIGHT_COLLAPSE, the space
        ' the group box gives up, so the page no longer scrolls past its content.
        GeneralInfoTabPage.AutoScrollMinSize = _
                    New System.Drawing.Size( _
                            GeneralInfoTabPage.AutoScrollMinSize.Width, _
                            GeneralInfoTabPage.AutoScrollMinSize.Height - _
                                  HEIGHT_SHIPPING_INFO + HEIGHT_COLLAPSE)

        ShippingInfoGroupBox.Height = HEIGHT_COLLAPSE
        ' Disabling this button and enabling the expand button stops a second collapse from
        ' subtracting the height twice; BringToFront raises the expand button in z-order.
        CollapseButton4.Enabled = False
        ExpandButton4.Enabled = True
        ExpandButton4.BringToFront()

    End Sub

    Private Sub ExpandButton4_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles ExpandButton4.Click

        ' Adds back exactly the amount that collapsing removed, restoring the original scroll
        ' height.
        GeneralInfoTabPage.AutoScrollMinSize = _
            New System.Drawing.Size( _
                    GeneralInfoTabPage.AutoScrollMinSize.Width, _
                    GeneralInfoTabPage.AutoScrollMinSize.Height + _
                        HEIGHT_SHIPPING_INFO - HEIGHT_COLLAPSE)

        ShippingInfoGroupBox.Height = HEIGHT_SHIPPING_INFO
        ExpandButton4.Enabled = False
        CollapseButton4.Enabled = True
        CollapseButton4.BringToFront()

    End Sub

    Private Sub CarrierInfoDataGrid_LoadingRow( _
                ByVal sender As Object, _
                ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) _
            Handles CarrierInfoDataGrid.LoadingRow

        ' Only record rows are filled; other row types are skipped.
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then

            ' Assumes the grid rows are in the same order as ShippingReferences, since the row
            ' index is used directly as the list index.
            Dim shipping_reference_info As ShippingReferenceEntity = _
                        _WorkOrder.ShippingReferences(e.Row.RowIndex)

            If Not IsNull(shipping_reference_info) Then

                ' When a related entity is empty, its cell keeps whatever value it already had.
                If Not IsEmpty(shipping_reference_info.Carrier) Then
                    e.Row.Cells("Carrier").Value = _
                            shipping_reference_info.Carrier.Name
                End If

                If Not IsEmpty(shipping_reference_info.ShippingMethod) Then
                    e.Row.Cells("ShippingMethod").Value = _
                            shipping_reference_info.ShippingMethod.Name
                End If

                If Not IsEmpty(shipping_reference_info.PaymentMethod) Then
                    e.Row.Cells("PaymentMethod").Value = _
                            shipping_reference_info.PaymentMethod.Name
                End If
            End If

        End If

    End Sub

End Class
End Namespace
