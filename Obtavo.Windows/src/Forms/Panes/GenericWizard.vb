' Hosts a multi-step wizard in a pane, loading the wizard record whose id is the first load
' argument and showing one step pane at a time. OpenStep is the single route between steps: it
' updates a history of visited steps, builds the step's pane, saves the wizard's current step and
' swaps the pane in. The Next and Previous handlers only choose a target step for OpenStep.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.MessageInterpreter
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.EditControls
Imports Janus.Windows.ButtonBar

Namespace Forms.Panes
Public Class GenericWizard
    Inherits GenericPane

#Region " Attributes "
    ''' <summary>
    ''' Created on each load and handed to every step pane, so the step panes share it.
    ''' </summary>
    Private WithEvents _WizardBroadcaster As TaskBroadcaster
    Private _Wizard As WizardEntity
    ''' <summary>
    ''' Visited steps in the order they were opened; Previous walks back through it.
    ''' </summary>
    Private _StepList As WizardStepEntityCollection
    Private _CurrentStep As WizardStepEntity
    Private _CurrentPane As GenericPane
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region " Overrides "
    Public Overrides ReadOnly Property BroadcasterCanClose() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.IsAsyncMethod = False

        Me._WizardBroadcaster = New TaskBroadcaster(Interperter)

        Dim wizardId As Integer = AsInteger(loadArgs(0))
        Dim wizard As New WizardEntity()
        wizard.Load(wizardId)
        Dim steps As WizardStepEntityCollection = wizard.Steps
        ' _Wizard and an empty history must exist before OpenStep, which writes the step back to
        ' _Wizard and appends the first step to the history.
        _Wizard = wizard
        _StepList = New WizardStepEntityCollection()
        OpenStep(wizard.CurrentStep)
        BuildButtonBar(steps)
    End Sub

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        ' Every wizard returns the same identifier, whatever its arguments.
        Return "WIZARD"
    End Function
#End Region

#Region " Private Methods "
    Private Sub BuildButtonBar(ByVal menuSteps As WizardStepEntityCollection)
        Dim mnuItem As ButtonBarItem
        For Each step_ As WizardStepEntity In menuSteps
            mnuItem = New ButtonBarItem()
            mnuItem.Text = step_.Name
            mnuItem.ToolTipText = step_.Description
            ' The step id identifies which step a bar item stands for.
            mnuItem.Key = step_.Id
            Me.MainButtonBar.Groups.Item("MenuGroup").Items.Add(mnuItem)
        Next
    End Sub
#End Region

#Region " Internal Methods "
    Public Function OpenStep(ByVal currentStep As WizardStepEntity) As Boolean
        Dim stepArgs() As String

        Dim Steps As WizardStepEntityCollection = _StepList
        ' Reopening a visited step trims the history by Sequence. With visited sequences 1, 2, 3,
        ' 4, reopening 2 leaves 1 and 2. The index advances only when nothing is removed, because
        ' Remove shifts the next item into the current slot.
        If Steps.Contains(currentStep) Then
            Dim endPoint As Integer = CInt(currentStep.Sequence)
            Dim index As Integer = 0
            While index < Steps.Count
                If Steps(index).Sequence > endPoint Then
                    Steps.Remove(Steps(index))
                Else
                    index += 1
                End If
            End While
        Else
            Steps.Add(currentStep)
        End If
        _CurrentStep = currentStep

        Dim pane As GenericPane = GenericPane.CreatePane(currentStep.Pane, Me)
        If pane IsNot Nothing Then pane.SetBroadcaster(Me._WizardBroadcaster)

        stepArgs = currentStep.LoadArgs

        OpenStep = False
        ' On this path the previous pane stays in place and the function returns False.
        If IsEmpty(pane) Then
            MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Err, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, "Wizard Error", "The wizard is unable to continue", "An error occurred while trying to access the next step in the wizard.")
        Else
            Dim wizard As WizardEntity = _Wizard
            wizard.CurrentStep = currentStep
            wizard.Update()
            ' The old pane is removed and disposed before the new one is added, so the container
            ' holds one step pane.
            If _CurrentPane IsNot Nothing Then
                Me.ContentPanelContainer.Controls.Remove(_CurrentPane)
                _CurrentPane.Dispose()
            End If
            Me.ContentPanelContainer.Controls.Add(pane)
            pane.Dock = DockStyle.Fill
            _CurrentPane = pane
            ' Step arguments are sent only after the pane is docked and bound to the shared
            ' broadcaster.
            Me._WizardBroadcaster.Request(Me, Nothing, Nothing, TaskBroadcaster.TaskState.None, stepArgs)
            Me.AppForm.AcceptButton = Me.NextButton
            pane.Focus()
            OpenStep = True
        End If
    End Function
#End Region

#Region " Event Handlers "
    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextButton.Click
        Dim wizard As WizardEntity = _Wizard
        Dim step_ As WizardStepEntity = Nothing
        ' The current pane may choose the next step; the wizard's NextStep is used when it doesn't
        ' or returns Nothing.
        If TypeOf Me._CurrentPane Is Obtavo.Windows.IWizardChoice Then
            step_ = DirectCast(Me._CurrentPane, Obtavo.Windows.IWizardChoice).NextStep
        End If
        If step_ Is Nothing Then
            step_ = wizard.NextStep
        End If
        OpenStep(step_)
    End Sub

    Private Sub PreviousButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        Dim steps As WizardStepEntityCollection = _StepList
        Dim index As Integer = steps.IndexOf(_CurrentStep)
        ' An index of 0 (first step) or -1 (not in the history) does nothing. Opening the earlier
        ' step trims the later entries from the history.
        If index > 0 Then
            Dim previousStep As WizardStepEntity = steps(index - 1)
            OpenStep(previousStep)
        End If
    End Sub
#End Region

End Class
End Namespace
