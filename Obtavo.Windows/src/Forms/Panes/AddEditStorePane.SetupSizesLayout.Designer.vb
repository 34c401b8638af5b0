Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX
Imports System.ComponentModel
Imports System.ComponentModel.BackgroundWorker
Imports Obtavo.Common.Utilities

Namespace Forms.Panes
    Partial Public Class AddEditStorePane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
            '
            'TotalAisleSizeCFEditBox
            '
            Me.TotalAisleSizeCFEditBox.ReadOnly = True
            Me.TotalAisleSizeCFEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalAisleSizeCFEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.TotalAisleSizeCFEditBox, False)
            Me.TotalAisleSizeCFEditBox.Size = New System.Drawing.Size(69, 20)
            Me.TotalAisleSizeCFEditBox.TabIndex = 190
            Me.TotalAisleSizeCFEditBox.TabStop = False
            Me.TotalAisleSizeCFEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TotalAisleSizeCFEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Decimal
            '
            'TotalAisleSizeNumEditBox
            '
            Me.TotalAisleSizeNumEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.TotalAisleSizeNumEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.TotalAisleSizeNumEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalAisleSizeNumEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalAisleSizeNumEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.TotalAisleSizeNumEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalAisleSizeNumEditBox, "General==>Total Aisle Size")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalAisleSizeNumEditBox, "")
            Me.TotalAisleSizeNumEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TotalAisleSizeNumEditBox.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TotalAisleSizeNumEditBox.Location = New System.Drawing.Point(454, 52)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalAisleSizeNumEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalAisleSizeNumEditBox, "")
            Me.TotalAisleSizeNumEditBox.Name = "TotalAisleSizeNumEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalAisleSizeNumEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.TotalAisleSizeNumEditBox, False)
            Me.TotalAisleSizeNumEditBox.Size = New System.Drawing.Size(69, 20)
            Me.TotalAisleSizeNumEditBox.TabIndex = 7
            Me.TotalAisleSizeNumEditBox.Text = "0.00"
            Me.TotalAisleSizeNumEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.TotalAisleSizeNumEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'Label1
            '
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label1.Location = New System.Drawing.Point(416, 52)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(38, 20)
            Me.Label1.TabIndex = 16
            Me.Label1.Text = "CU IN"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label16
            '
            Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label16.Location = New System.Drawing.Point(523, 52)
            Me.Label16.Name = "Label16"
            Me.Label16.Size = New System.Drawing.Size(38, 20)
            Me.Label16.TabIndex = 18
            Me.Label16.Text = "CU FT"
            Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'TotalSizeCFEditBox
            '
            Me.TotalSizeCFEditBox.BackColor = System.Drawing.SystemColors.Window
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalSizeCFEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalSizeCFEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.TotalSizeCFEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalSizeCFEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalSizeCFEditBox, "")
            Me.TotalSizeCFEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.TotalSizeCFEditBox.Location = New System.Drawing.Point(561, 24)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalSizeCFEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalSizeCFEditBox, "")
            Me.TotalSizeCFEditBox.Name = "TotalSizeCFEditBox"
            Me.TotalSizeCFEditBox.ReadOnly = True
            Me.TotalSizeCFEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalSizeCFEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.TotalSizeCFEditBox, False)
            Me.TotalSizeCFEditBox.Size = New System.Drawing.Size(69, 20)
            Me.TotalSizeCFEditBox.TabIndex = 90
            Me.TotalSizeCFEditBox.TabStop = False
            Me.TotalSizeCFEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TotalSizeCFEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Decimal
            '
            'TotalStoreSizeNumEditBox
            '
            Me.TotalStoreSizeNumEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.TotalStoreSizeNumEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.TotalStoreSizeNumEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalStoreSizeNumEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalStoreSizeNumEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.TotalStoreSizeNumEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalStoreSizeNumEditBox, "General==>Total Size")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalStoreSizeNumEditBox, "")
            Me.TotalStoreSizeNumEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TotalStoreSizeNumEditBox.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TotalStoreSizeNumEditBox.Location = New System.Drawing.Point(454, 24)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalStoreSizeNumEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalStoreSizeNumEditBox, "")
            Me.TotalStoreSizeNumEditBox.Name = "TotalStoreSizeNumEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalStoreSizeNumEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.TotalStoreSizeNumEditBox, False)
            Me.TotalStoreSizeNumEditBox.Size = New System.Drawing.Size(69, 20)
            Me.TotalStoreSizeNumEditBox.TabIndex = 3
            Me.TotalStoreSizeNumEditBox.Text = "0.00"
            Me.TotalStoreSizeNumEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.TotalStoreSizeNumEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'CUINLabel
            '
            Me.CUINLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CUINLabel.Location = New System.Drawing.Point(416, 24)
            Me.CUINLabel.Name = "CUINLabel"
            Me.CUINLabel.Size = New System.Drawing.Size(38, 20)
            Me.CUINLabel.TabIndex = 6
            Me.CUINLabel.Text = "CU IN"
            Me.CUINLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CUFTLabel
            '
            Me.CUFTLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CUFTLabel.Location = New System.Drawing.Point(523, 24)
            Me.CUFTLabel.Name = "CUFTLabel"
            Me.CUFTLabel.Size = New System.Drawing.Size(38, 20)
            Me.CUFTLabel.TabIndex = 8
            Me.CUFTLabel.Text = "CU FT"
            Me.CUFTLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label13
            '
            Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label13.Location = New System.Drawing.Point(210, 80)
            Me.Label13.Name = "Label13"
            Me.Label13.Size = New System.Drawing.Size(16, 20)
            Me.Label13.TabIndex = 23
            Me.Label13.Text = "D"
            Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label14
            '
            Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label14.Location = New System.Drawing.Point(150, 80)
            Me.Label14.Name = "Label14"
            Me.Label14.Size = New System.Drawing.Size(16, 20)
            Me.Label14.TabIndex = 22
            Me.Label14.Text = "W"
            Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label15
            '
            Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label15.Location = New System.Drawing.Point(90, 80)
            Me.Label15.Name = "Label15"
            Me.Label15.Size = New System.Drawing.Size(16, 20)
            Me.Label15.TabIndex = 21
            Me.Label15.Text = "H"
            Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DoorSizeDNumericEditBox
            '
            Me.DoorSizeDNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.DoorSizeDNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DoorSizeDNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DoorSizeDNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.DoorSizeDNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.DoorSizeDNumericEditBox, "General==>Door Depth ")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.DoorSizeDNumericEditBox, "")
            Me.DoorSizeDNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DoorSizeDNumericEditBox.Location = New System.Drawing.Point(226, 80)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.DoorSizeDNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.DoorSizeDNumericEditBox, "")
            Me.DoorSizeDNumericEditBox.Name = "DoorSizeDNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DoorSizeDNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.DoorSizeDNumericEditBox, False)
            Me.DoorSizeDNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.DoorSizeDNumericEditBox.TabIndex = 10
            Me.DoorSizeDNumericEditBox.Text = "0.00"
            Me.DoorSizeDNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DoorSizeDNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'DoorSizeWNumericEditBox
            '
            Me.DoorSizeWNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.DoorSizeWNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DoorSizeWNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DoorSizeWNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.DoorSizeWNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.DoorSizeWNumericEditBox, "General==>Door Width")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.DoorSizeWNumericEditBox, "")
            Me.DoorSizeWNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DoorSizeWNumericEditBox.Location = New System.Drawing.Point(166, 80)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.DoorSizeWNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.DoorSizeWNumericEditBox, "")
            Me.DoorSizeWNumericEditBox.Name = "DoorSizeWNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DoorSizeWNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.DoorSizeWNumericEditBox, False)
            Me.DoorSizeWNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.DoorSizeWNumericEditBox.TabIndex = 9
            Me.DoorSizeWNumericEditBox.Text = "0.00"
            Me.DoorSizeWNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DoorSizeWNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'DoorSizeHNumericEditBox
            '
            Me.DoorSizeHNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.DoorSizeHNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DoorSizeHNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DoorSizeHNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.DoorSizeHNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.DoorSizeHNumericEditBox, "General==>Door Height")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.DoorSizeHNumericEditBox, "")
            Me.DoorSizeHNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DoorSizeHNumericEditBox.Location = New System.Drawing.Point(106, 80)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.DoorSizeHNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.DoorSizeHNumericEditBox, "")
            Me.DoorSizeHNumericEditBox.Name = "DoorSizeHNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DoorSizeHNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.DoorSizeHNumericEditBox, False)
            Me.DoorSizeHNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.DoorSizeHNumericEditBox.TabIndex = 8
            Me.DoorSizeHNumericEditBox.Text = "0.00"
            Me.DoorSizeHNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DoorSizeHNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'Label10
            '
            Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label10.Location = New System.Drawing.Point(210, 108)
            Me.Label10.Name = "Label10"
            Me.Label10.Size = New System.Drawing.Size(16, 20)
            Me.Label10.TabIndex = 33
            Me.Label10.Text = "D"
            Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label11
            '
            Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label11.Location = New System.Drawing.Point(150, 108)
            Me.Label11.Name = "Label11"
            Me.Label11.Size = New System.Drawing.Size(16, 20)
            Me.Label11.TabIndex = 32
            Me.Label11.Text = "W"
            Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label12
            '
            Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label12.Location = New System.Drawing.Point(90, 108)
            Me.Label12.Name = "Label12"
            Me.Label12.Size = New System.Drawing.Size(16, 20)
            Me.Label12.TabIndex = 31
            Me.Label12.Text = "H"
            Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DockSizeDNumericEditBox
            '
            Me.DockSizeDNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.DockSizeDNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DockSizeDNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DockSizeDNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.DockSizeDNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.DockSizeDNumericEditBox, "General==>Dock Depth ")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.DockSizeDNumericEditBox, "")
            Me.DockSizeDNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DockSizeDNumericEditBox.Location = New System.Drawing.Point(226, 108)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.DockSizeDNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.DockSizeDNumericEditBox, "")
            Me.DockSizeDNumericEditBox.Name = "DockSizeDNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DockSizeDNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.DockSizeDNumericEditBox, False)
            Me.DockSizeDNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.DockSizeDNumericEditBox.TabIndex = 14
            Me.DockSizeDNumericEditBox.Text = "0.00"
            Me.DockSizeDNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DockSizeDNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'DockSizeWNumericEditBox
            '
            Me.DockSizeWNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.DockSizeWNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DockSizeWNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DockSizeWNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.DockSizeWNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.DockSizeWNumericEditBox, "General==>Dock Width")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.DockSizeWNumericEditBox, "")
            Me.DockSizeWNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DockSizeWNumericEditBox.Location = New System.Drawing.Point(166, 108)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.DockSizeWNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.DockSizeWNumericEditBox, "")
            Me.DockSizeWNumericEditBox.Name = "DockSizeWNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DockSizeWNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.DockSizeWNumericEditBox, False)
            Me.DockSizeWNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.DockSizeWNumericEditBox.TabIndex = 13
            Me.DockSizeWNumericEditBox.Text = "0.00"
            Me.DockSizeWNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DockSizeWNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'DockSizeHNumericEditBox
            '
            Me.DockSizeHNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.DockSizeHNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DockSizeHNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DockSizeHNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.DockSizeHNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.DockSizeHNumericEditBox, "General==>Dock Height")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.DockSizeHNumericEditBox, "")
            Me.DockSizeHNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DockSizeHNumericEditBox.Location = New System.Drawing.Point(106, 108)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.DockSizeHNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.DockSizeHNumericEditBox, "")
            Me.DockSizeHNumericEditBox.Name = "DockSizeHNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DockSizeHNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.DockSizeHNumericEditBox, False)
            Me.DockSizeHNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.DockSizeHNumericEditBox.TabIndex = 12
            Me.DockSizeHNumericEditBox.Text = "0.00"
            Me.DockSizeHNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DockSizeHNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'Label7
            '
            Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label7.Location = New System.Drawing.Point(210, 136)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(16, 20)
            Me.Label7.TabIndex = 43
            Me.Label7.Text = "D"
            Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label8
            '
            Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label8.Location = New System.Drawing.Point(150, 136)
            Me.Label8.Name = "Label8"
            Me.Label8.Size = New System.Drawing.Size(16, 20)
            Me.Label8.TabIndex = 42
            Me.Label8.Text = "W"
            Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label9
            '
            Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label9.Location = New System.Drawing.Point(90, 136)
            Me.Label9.Name = "Label9"
            Me.Label9.Size = New System.Drawing.Size(16, 20)
            Me.Label9.TabIndex = 41
            Me.Label9.Text = "H"
            Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'YardSizeDNumericEditBox
            '
            Me.YardSizeDNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.YardSizeDNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.YardSizeDNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.YardSizeDNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.YardSizeDNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.YardSizeDNumericEditBox, "General==>Yard Depth ")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.YardSizeDNumericEditBox, "")
            Me.YardSizeDNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.YardSizeDNumericEditBox.Location = New System.Drawing.Point(226, 136)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.YardSizeDNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.YardSizeDNumericEditBox, "")
            Me.YardSizeDNumericEditBox.Name = "YardSizeDNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.YardSizeDNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.YardSizeDNumericEditBox, False)
            Me.YardSizeDNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.YardSizeDNumericEditBox.TabIndex = 18
            Me.YardSizeDNumericEditBox.Text = "0.00"
            Me.YardSizeDNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.YardSizeDNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'YardSizeWNumericEditBox
            '
            Me.YardSizeWNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.YardSizeWNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.YardSizeWNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.YardSizeWNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.YardSizeWNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.YardSizeWNumericEditBox, "General==>Yard Width")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.YardSizeWNumericEditBox, "")
            Me.YardSizeWNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.YardSizeWNumericEditBox.Location = New System.Drawing.Point(166, 136)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.YardSizeWNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.YardSizeWNumericEditBox, "")
            Me.YardSizeWNumericEditBox.Name = "YardSizeWNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.YardSizeWNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.YardSizeWNumericEditBox, False)
            Me.YardSizeWNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.YardSizeWNumericEditBox.TabIndex = 17
            Me.YardSizeWNumericEditBox.Text = "0.00"
            Me.YardSizeWNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.YardSizeWNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'YardSizeHNumericEditBox
            '
            Me.YardSizeHNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.YardSizeHNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.YardSizeHNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.YardSizeHNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.YardSizeHNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.YardSizeHNumericEditBox, "General==>Yard Height")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.YardSizeHNumericEditBox, "")
            Me.YardSizeHNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.YardSizeHNumericEditBox.Location = New System.Drawing.Point(106, 136)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.YardSizeHNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.YardSizeHNumericEditBox, "")
            Me.YardSizeHNumericEditBox.Name = "YardSizeHNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.YardSizeHNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.YardSizeHNumericEditBox, False)
            Me.YardSizeHNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.YardSizeHNumericEditBox.TabIndex = 16
            Me.YardSizeHNumericEditBox.Text = "0.00"
            Me.YardSizeHNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.YardSizeHNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'Label4
            '
            Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label4.Location = New System.Drawing.Point(210, 52)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(16, 20)
            Me.Label4.TabIndex = 13
            Me.Label4.Text = "D"
            Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label5
            '
            Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label5.Location = New System.Drawing.Point(150, 52)
            Me.Label5.Name = "Label5"
            Me.Label5.Size = New System.Drawing.Size(16, 20)
            Me.Label5.TabIndex = 12
            Me.Label5.Text = "W"
            Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label6
            '
            Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label6.Location = New System.Drawing.Point(90, 52)
            Me.Label6.Name = "Label6"
            Me.Label6.Size = New System.Drawing.Size(16, 20)
            Me.Label6.TabIndex = 11
            Me.Label6.Text = "H"
            Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'AisleSizeDNumericEditBox
            '
            Me.AisleSizeDNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AisleSizeDNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AisleSizeDNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AisleSizeDNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AisleSizeDNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AisleSizeDNumericEditBox, "General==>Aisle Depth ")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AisleSizeDNumericEditBox, "")
            Me.AisleSizeDNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AisleSizeDNumericEditBox.Location = New System.Drawing.Point(226, 52)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AisleSizeDNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AisleSizeDNumericEditBox, "")
            Me.AisleSizeDNumericEditBox.Name = "AisleSizeDNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AisleSizeDNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AisleSizeDNumericEditBox, False)
            Me.AisleSizeDNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.AisleSizeDNumericEditBox.TabIndex = 6
            Me.AisleSizeDNumericEditBox.Text = "0.00"
            Me.AisleSizeDNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.AisleSizeDNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'AisleSizeWNumericEditBox
            '
            Me.AisleSizeWNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AisleSizeWNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AisleSizeWNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AisleSizeWNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AisleSizeWNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AisleSizeWNumericEditBox, "General==>Aisle Width")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AisleSizeWNumericEditBox, "")
            Me.AisleSizeWNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AisleSizeWNumericEditBox.Location = New System.Drawing.Point(166, 52)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AisleSizeWNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AisleSizeWNumericEditBox, "")
            Me.AisleSizeWNumericEditBox.Name = "AisleSizeWNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AisleSizeWNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AisleSizeWNumericEditBox, False)
            Me.AisleSizeWNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.AisleSizeWNumericEditBox.TabIndex = 5
            Me.AisleSizeWNumericEditBox.Text = "0.00"
            Me.AisleSizeWNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.AisleSizeWNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'AisleSizeHNumericEditBox
            '
            Me.AisleSizeHNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AisleSizeHNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AisleSizeHNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AisleSizeHNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AisleSizeHNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AisleSizeHNumericEditBox, "General==>Aisle Height")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AisleSizeHNumericEditBox, "")
            Me.AisleSizeHNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AisleSizeHNumericEditBox.Location = New System.Drawing.Point(106, 52)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AisleSizeHNumericEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AisleSizeHNumericEditBox, "")
            Me.AisleSizeHNumericEditBox.Name = "AisleSizeHNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AisleSizeHNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AisleSizeHNumericEditBox, False)
            Me.AisleSizeHNumericEditBox.Size = New System.Drawing.Size(44, 20)
            Me.AisleSizeHNumericEditBox.TabIndex = 4
            Me.AisleSizeHNumericEditBox.Text = "0.00"
            Me.AisleSizeHNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.AisleSizeHNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'Label3
            '
            Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.Location = New System.Drawing.Point(210, 24)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(16, 20)
            Me.Label3.TabIndex = 3
            Me.Label3.Text = "D"
            Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label2
            '
            Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label2.Location = New System.Drawing.Point(150, 24)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(16, 20)
            Me.Label2.TabIndex = 2
            Me.Label2.Text = "W"
            Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LabelSizeH
            '
            Me.LabelSizeH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelSizeH.Location = New System.Drawing.Point(90, 24)
            Me.LabelSizeH.Name = "LabelSizeH"
            Me.LabelSizeH.Size = New System.Drawing.Size(16, 20)
            Me.LabelSizeH.TabIndex = 1
            Me.LabelSizeH.Text = "H"
            Me.LabelSizeH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'StoreSizeDEditBox
            '
            Me.StoreSizeDEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.StoreSizeDEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StoreSizeDEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StoreSizeDEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.StoreSizeDEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.StoreSizeDEditBox, "General==>Store Depth ")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.StoreSizeDEditBox, "")
            Me.StoreSizeDEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StoreSizeDEditBox.Location = New System.Drawing.Point(226, 24)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.StoreSizeDEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.StoreSizeDEditBox, "")
            Me.StoreSizeDEditBox.Name = "StoreSizeDEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StoreSizeDEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.StoreSizeDEditBox, False)
            Me.StoreSizeDEditBox.Size = New System.Drawing.Size(44, 20)
            Me.StoreSizeDEditBox.TabIndex = 2
            Me.StoreSizeDEditBox.Text = "0.00"
            Me.StoreSizeDEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.StoreSizeDEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'StoreSizeWEditBox
            '
            Me.StoreSizeWEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.StoreSizeWEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StoreSizeWEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StoreSizeWEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.StoreSizeWEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcDecimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.StoreSizeWEditBox, "General==>Store Width")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.StoreSizeWEditBox, "")
            Me.StoreSizeWEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StoreSizeWEditBox.Location = New System.Drawing.Point(166, 24)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.StoreSizeWEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.StoreSizeWEditBox, "")
            Me.StoreSizeWEditBox.Name = "StoreSizeWEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StoreSizeWEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.StoreSizeWEditBox, False)
            Me.StoreSizeWEditBox.Size = New System.Drawing.Size(44, 20)
            Me.StoreSizeWEditBox.TabIndex = 1
            Me.StoreSizeWEditBox.Text = "0.00"
            Me.StoreSizeWEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.StoreSizeWEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'NumberOfDoorsNumericEditBox
            '
            Me.NumberOfDoorsNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.NumberOfDoorsNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumberOfDoorsNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumberOfDoorsNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NumberOfDoorsNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtcNumeric)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumberOfDoorsNumericEditBox, "General==>Number of Doors")
        End Sub

#End Region

    End Class
End Namespace
