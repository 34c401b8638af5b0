' An edit pane for one asset: it fills name, description, price, date, type and warehouse controls
' from an AssetEntity (or a new blank one) and copies them back on save. LoadPaneInternal sets up
' the combos and validators and fills the controls through LoadAssetData. RetrieveDataInternal
' reads the current manager's warehouses and BindDataInternal refills the controls; both are
' overrides that go with IsAsyncMethod. SaveDataInternal rejects duplicates, updates the asset and
' attaches a new one to the manager's asset list. The command bar closes the hosting TaskForm with
' OK after a successful save, or with Cancel.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Core
Imports Obtavo.WinControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes
Public Class AssetPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region " Private Members "

    ''' <summary>
    ''' The entity being edited; it is set on load and changed in place by SaveDataInternal.
    ''' </summary>
    Private _Asset As AssetEntity
    Private _Assets As AssetEntityCollection
    ''' <summary>
    ''' Current Manager id
    ''' </summary>
    ''' <remarks></remarks>
    Private _CurrManagerId As Integer
    ''' <summary>
    ''' Read from the current manager in both RetrieveDataInternal and LoadAssetData, and bound to
    ''' WarehouseComboBox.
    ''' </summary>
    Private _Warehouses As WarehouseEntityCollection

#End Region 'Private Members

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Public Properties "

    Public ReadOnly Property Asset() As AssetEntity
        Get
            Return _Asset
        End Get
    End Property


#End Region   ' Public Properties

#Region " Base Overrides "

    ''' <summary>
    ''' loadArgs(0) is an optional AssetEntity and loadArgs(1) an optional manager id. A missing
    ''' array, an empty array or Nothing in the first slot gives a blank AssetEntity for a new
    ''' asset.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Dim assetName As String = String.Empty
        Dim AssetTypes As AssetTypeEntityCollection


        ' Default Load Action
        Me.IsAsyncMethod = True


        If loadArgs Is Nothing OrElse _
            loadArgs.Length = 0 OrElse _
            loadArgs(0) Is Nothing Then   ' loading a blank for a new unit

            _Asset = New AssetEntity

        Else

            If Not loadArgs(0) Is Nothing Then
                ' Unlike GetTaskIdentifier there is no type test here, so a first argument that is
                ' not an AssetEntity raises InvalidCastException.
                _Asset = CType(loadArgs(0), AssetEntity)
                assetName = _Asset.Name
            End If


        End If

        If loadArgs IsNot Nothing AndAlso loadArgs.Length > 1 Then
            If Not Basic.IsEmpty(loadArgs(1)) Then
                ' Only SaveDataInternal uses this id, and only when there is no current manager.
                _CurrManagerId = CType(loadArgs(1), Integer)
            End If
        End If


        ' Only existing assets with a name change the title; for example a title "T" with asset
        ' "Laptop" becomes "T - Laptop".
        If assetName <> String.Empty Then
            Title &= " - " & assetName
        End If

        'Init combobox
        InitMultiColumnCombo(AssetTypeComboBox, CStr(0))
        InitMultiColumnCombo(WarehouseComboBox, CStr(0))
        AssetTypes = AssetTypeEntity.GetAssetTypes(AppUser.CurrentManager)
        AssetTypeComboBox.SelectedIndex = -1
        AssetTypeComboBox.DataSource = AssetTypes


        AssetTypeComboBox.DisplayMember = "Description"
        AssetTypeComboBox.ValueMember = "Id"
        ' With no asset types, the placeholder text is shown instead of an empty box.
        If AssetTypes.Count = 0 Then
            AssetTypeComboBox.Text = EMPTYCOMBO_TEXT
        End If
        Me.PaneErrorBox = MainErrorBox
        Me.PaneErrorProvider = MainErrorProvider
        Me.PaneValidator = MainErrorTextBoxValidator

        ' Name and type must be filled before the validator passes; the display names label them
        ' in its messages.
        MainErrorTextBoxValidator.SetRequired(AssetNameEditBox, True)
        MainErrorTextBoxValidator.SetRequired(AssetTypeComboBox, True)

        MainErrorTextBoxValidator.SetDisplayName(AssetNameEditBox, "Name")
        MainErrorTextBoxValidator.SetDisplayName(AssetTypeComboBox, "Type")

        LoadAssetData()
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        _Warehouses = ManagerEntity.CurrentManager.Warehouses

    End Sub


    Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)

        LoadAssetData()

    End Sub

    Private Sub LoadAssetData()
        ' Without a current manager, _Warehouses keeps whatever it already held, which may be
        ' Nothing.
        If Not Basic.IsEmpty(ManagerEntity.CurrentManager) Then _Warehouses = ManagerEntity.CurrentManager.Warehouses
        ' The type is chosen by Id only when the asset has a type with a non-empty name; otherwise
        ' the placeholder text is shown.
        If Not _Asset.AssetTypeEntity Is Nothing AndAlso Not Basic.IsEmpty(_Asset.AssetTypeEntity.Name) Then
            AssetTypeComboBox.Value = _Asset.AssetTypeEntity.Id
        Else
            AssetTypeComboBox.Text = EMPTYCOMBO_TEXT
        End If

        WarehouseComboBox.DataSource = _Warehouses
        WarehouseComboBox.DisplayMember = "Name"
        WarehouseComboBox.ValueMember = "Id"
        ' Clears the selection after binding, so a warehouse is selected only when the asset has
        ' one.
        WarehouseComboBox.SelectedIndex = -1
        If Not _Asset.Warehouse Is Nothing Then
            WarehouseComboBox.Value = _Asset.Warehouse.Id
        End If

        AssetNameEditBox.Text = _Asset.Name
        AssetDescriptionEditBox.Text = _Asset.Description
        NumericEditBoxPrice.Text = _Asset.Price
        Dim purchDate As Date = _Asset.PurchaseDate
        ' Date.MinValue stands for no date and shows as a null date; SaveDataInternal writes
        ' MinValue back for null dates, so the value round-trips.
        If purchDate = Date.MinValue Then
            PurchaseDateCalendarCombo.IsNullDate = True
        Else
            PurchaseDateCalendarCombo.Value = _Asset.PurchaseDate
        End If
        Dim expDate As Date = _Asset.ExpirationDate
        If expDate = Date.MinValue Then
            ExpirationDateCalendarCombo.IsNullDate = True
        Else
            ExpirationDateCalendarCombo.Text = _Asset.ExpirationDate.ToString
        End If

    End Sub

    ''' <summary>
    ''' Returns False, after showing a message, when a uniqueness check fails; returns True once the
    ''' asset is updated.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        Dim currMgr As ManagerEntity
        ' Falls back to loading the manager by the id from loadArgs(1); if none was passed, that
        ' id is 0.
        If Basic.IsEmpty(ManagerEntity.CurrentManager) Then
            currMgr = New ManagerEntity
            currMgr.Load(_CurrManagerId)
        Else
            currMgr = ManagerEntity.CurrentManager
        End If


        _Asset.Name = AssetNameEditBox.Text
        _Asset.Description = AssetDescriptionEditBox.Text
        _Asset.Price = NumericEditBoxPrice.Value
        If PurchaseDateCalendarCombo.IsNullDate Then
            _Asset.PurchaseDate = Date.MinValue
        Else
            _Asset.PurchaseDate = PurchaseDateCalendarCombo.Value
        End If

        If ExpirationDateCalendarCombo.IsNullDate Then
            _Asset.ExpirationDate = Date.MinValue
        Else
            _Asset.ExpirationDate = ExpirationDateCalendarCombo.Value
        End If

        If Not WarehouseComboBox.SelectedItem Is Nothing Then
            _Asset.Warehouse = CType(WarehouseComboBox.SelectedItem, WarehouseEntity)
        Else
            _Asset.Warehouse = Nothing
        End If

        ' The type comes from the combo through UpdateComboData, which is given a fresh
        ' AssetTypeEntity built from ManagerEntity.CurrentManager, not from currMgr.
        _Asset.AssetTypeEntity = UpdateComboData(AssetTypeComboBox, New AssetTypeEntity(ManagerEntity.CurrentManager))

        ' The type is checked before the asset; either check returns False before any Update, so
        ' nothing is saved.
        If _Asset.AssetTypeEntity.CheckUniqueness() Then
            Obtavo.Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Validation, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Asset", _
                "The asset cannot be saved", "An asset with the same name already exists.", "Please choose a unique name for this asset.")
            Return False
        End If

        If _Asset.CheckUniqueness() Then
            Obtavo.Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Validation, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Asset", _
                "The asset cannot be saved", "An asset with the same name and type  already exists.", "Please choose a unique name for this asset or change the asset type.")
            Return False
        End If
        _Asset.Update()
        ' An asset whose id is not in the manager's collection is added, the collection is saved,
        ' and the asset is reloaded by id; an existing asset only gets the Update above.
        If Not currMgr.Assets.Contains(_Asset.Id) Then
            currMgr.Assets.Add(_Asset)
            currMgr.Assets.Update()
            _Asset.Load(_Asset.Id, True)
        End If

        Return True

    End Function


    ''' <summary>
    ''' Builds "ASSET_" plus the asset's UpdateId, so UpdateId 42 gives "ASSET_42"; blank or
    ''' non-asset arguments all give plain "ASSET_".
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Dim ass As AssetEntity

        If loadArgs Is Nothing OrElse _
                loadArgs.Length = 0 OrElse _
                Basic.IsEmpty(loadArgs(0)) Then

            Return "ASSET_"

        Else

            If TypeOf loadArgs(0) Is AssetEntity Then
                ass = CType(loadArgs(0), AssetEntity)
                Return "ASSET_" & ass.UpdateId.ToString

            Else

                Return "ASSET_"

            End If

        End If
    End Function

#End Region   'Base Overrides

    ''' <summary>
    ''' The form is closed with OK only when SaveData succeeds; otherwise the pane stays open.
    ''' ParentForm must be a TaskForm, or CType throws.
    ''' </summary>
    Private Sub UiCommandBarAsset_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarAsset.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Save
                If SaveData() Then
                    With CType(Me.ParentForm, Obtavo.Windows.TaskForm)
                        .SetModalResult(DialogResult.OK)
                        .Close()
                    End With

                End If

            Case COMMAND_Close

                With CType(Me.ParentForm, Obtavo.Windows.TaskForm)
                    .SetModalResult(DialogResult.Cancel)
                    .Close()
                End With


        End Select

    End Sub

    Private Sub AssetTypeComboBox_ImageClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles AssetTypeComboBox.ImageClicked
        ' Opens the item editor for asset types from the combo's image button.
        EditComboBoxItems(AssetTypeComboBox, GetType(AssetTypeEntity), "Asset Type", "Asset Types")

    End Sub

    ''' <summary>
    ''' One handler serves both combos and marks the pane as modified when a value is chosen.
    ''' </summary>
    Private Sub AssetTypeComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles AssetTypeComboBox.ValueSelected, WarehouseComboBox.ValueSelected
        IsModified = True
    End Sub

    ''' <summary>
    ''' Both date pickers share this handler, so a change to either date marks the pane as modified.
    ''' </summary>
    Private Sub ExpirationDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    ExpirationDateCalendarCombo.ValueChanged, PurchaseDateCalendarCombo.ValueChanged
        IsModified = True
    End Sub

End Class
End Namespace
