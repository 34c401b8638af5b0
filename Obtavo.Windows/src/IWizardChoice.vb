''' <summary>
''' Declares one read-write property holding the next WizardStepEntity for a choice.
''' </summary>
Public Interface IWizardChoice
    Property NextStep() As Obtavo.BusinessLogic.WizardStepEntity
End Interface
