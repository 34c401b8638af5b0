Namespace Forms.Panes
Partial Public Class RegistrationPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainUiTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents Step1TabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Step2TabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CancelButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents BackButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents NextButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents Step3TabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Step4TabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Step5TabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents ZipCodeEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CityEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents RegionComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents Step4Label As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Step5Label As System.Windows.Forms.Label
    Friend WithEvents Step5HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents Step6TabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Step6Label As System.Windows.Forms.Label
    Friend WithEvents Step6HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents CodeEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Step5CodeLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents WelcomeLabel As System.Windows.Forms.Label
    Friend WithEvents WizardPanel As System.Windows.Forms.Panel
    Friend WithEvents StepPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents WelcomeStepLabel As System.Windows.Forms.Label
    Friend WithEvents FinishLabel As System.Windows.Forms.Label
    Friend WithEvents VerifyEmailLabel As System.Windows.Forms.Label
    Friend WithEvents RegisterLabel As System.Windows.Forms.Label
    Friend WithEvents StepImageList As System.Windows.Forms.ImageList
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FirstNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EmailAddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CompanyEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LastNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents FirstNameLabel As System.Windows.Forms.Label
    Friend WithEvents CountryComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
End Namespace
