Namespace Forms.Panes
Partial Class InventoryManagementPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Public Sub New()
        CULTURESTRING_EN_US = "en-US"
        _Item = Nothing
        _ItemCategory = Nothing
        _Balance = -1
        _ActivityLoaded = False
        _LastLocationId = -1
        _ComboPerDefinedClicked = False
        _ItemNewLOaded = False
        _PreDefinedDatesSelectedIndex = -1
        _IsRowSelected = False
        _IsPostBack = True
        _IsChangeDateValue = True
        _Initialized = False
        _TotalBalance = 0
        _SelectedLocationIndex = 0
        _DeletedStringValues = New ArrayList()
        _FinancialEnabled = False
        _WasActivityCalcolated = False
        _RatioPricesArr = New ArrayList()
        _ActiveRatioChanged = False
        InitializeComponent()
        _Initialized = True
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UiTabInventoryEdit As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPageQuantityAdndLocations As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPageDimensions As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents PanelRatioDifinition As System.Windows.Forms.Panel
    Friend WithEvents UiGroupBoxMasterCartonDefinition As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBoxMeasurmentDifinition As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LabelPackageType As System.Windows.Forms.Label
    Friend WithEvents LabelWeightUnits As System.Windows.Forms.Label
    Friend WithEvents LabelMeasurmentUnits As System.Windows.Forms.Label
    Friend WithEvents UiButtonDeleteRatio As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonEditRatio As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonAddRatio As Janus.Windows.EditControls.UIButton
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents EditBox1 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBox2 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBox3 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EditBoxWeight As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents uiPanelRicture As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelRictureContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents CategoriesTreeView As System.Windows.Forms.TreeView
    Friend WithEvents LabelItemDescripiton As System.Windows.Forms.Label
    Friend WithEvents LabelManufacturer As System.Windows.Forms.Label
    Friend WithEvents LabelEntryDate As System.Windows.Forms.Label
    Friend WithEvents LabelUPCNumber As System.Windows.Forms.Label
    Friend WithEvents LabelEnteredBy As System.Windows.Forms.Label
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents EditBoxUPCNumber As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UiGroupBoxGeneralInfo As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents LabelCountryOfOrigin As System.Windows.Forms.Label
    Friend WithEvents LabelAssembledIn As System.Windows.Forms.Label
    Friend WithEvents LabelCategory As System.Windows.Forms.Label
    Friend WithEvents LabelItemNumber As System.Windows.Forms.Label
    Friend WithEvents LabelItemCode As System.Windows.Forms.Label
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MaskedEditBoxEntryDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents EditBoxItemCategory As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents AddPictureDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ItemCatalogPicture As System.Windows.Forms.PictureBox
End Class
End Namespace
