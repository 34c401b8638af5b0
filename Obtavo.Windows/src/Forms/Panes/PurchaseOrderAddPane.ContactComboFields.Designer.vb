Namespace Forms.Panes
Partial Public Class PurchaseOrderAddPane
    Inherits GenericPane

	Friend WithEvents ShipToComboBox As Obtavo.Windows.Forms.ComboBox
	Friend WithEvents BillToComboBox As Obtavo.Windows.Forms.ComboBox
	Friend WithEvents ShipFromComboBox As Obtavo.Windows.Forms.ComboBox
End Class
End Namespace
