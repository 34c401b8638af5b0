' Shows one reference for editing, with a multi-column combo box for its type and a text box for
' its number. LoadPaneInternal stores the reference and its work order. RetrieveDataInternal
' fetches the owner's reference types into _refList, and BindDataInternal fills the controls from
' that list. Save, reached from the command bar or the Enter key, writes the controls back into
' the reference. It sets the parent TaskForm's result to OK only when SaveData succeeds.
Imports System.ComponentModel
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.Panes

Namespace Forms.Panes
    Public Class ReferencePane
        Inherits GenericPane

        Private _Reference As ReferenceEntity
        Private _refList As ReferenceTypeEntityCollection
        ''' <summary>
        ''' Set when the pane is constructed; the combo box's KeyUp handler compares against it.
        ''' </summary>
        Private _OpenedTime As DateTime = DateTime.Now

        Public Sub New()
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

        End Sub

        Public ReadOnly Property Reference() As ReferenceEntity
            Get
                Return _Reference
            End Get
        End Property

        ''' <summary>
        ''' loadArgs(0) must be the ReferenceEntity and loadArgs(1) its work order; the work order
        ''' is attached to the reference before any data is fetched.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            IsAsyncMethod = True
            _Reference = loadArgs(0)
            _Reference.WorkOrder = loadArgs(1)
            ' A new BindingContext gives the combo box its own currency manager, so its selected
            ' position is not shared with other controls bound to the same list.
            RefTypeMultiComboBox.BindingContext = New BindingContext
        End Sub

        Protected Sub LoadData()
            Dim index As Integer


            'Start bind the reference types
            Dim refTypes As ReferenceTypeEntityCollection = ReferenceTypeEntity.GetReferenceTypes(AppUser.CurrentOwner)
            index = refTypes.IndexOf(_Reference.ReferenceType)
            ReferenceNumberEditBox.Text = _Reference.ReferenceNumber
            InitMultiColumnCombo(RefTypeMultiComboBox, ViewComboState.CountryView)
            RefTypeMultiComboBox.DataSource = refTypes
            RefTypeMultiComboBox.DisplayMember = "Description"
            RefTypeMultiComboBox.ValueMember = "Id"
            RefTypeMultiComboBox.SelectedIndex = index

        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            _refList = ReferenceTypeEntity.GetReferenceTypes(AppUser.CurrentOwner)
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            ' Index is -1 when the reference's type is not in the list. No type is then selected,
            ' while the number is shown all the same, so a save keeps it.
            Dim index As Integer = _refList.IndexOf(_Reference.ReferenceType)
            ReferenceNumberEditBox.Text = _Reference.ReferenceNumber

            RefTypeMultiComboBox.DataSource = _refList
            RefTypeMultiComboBox.DisplayMember = "Description"
            RefTypeMultiComboBox.ValueMember = "Id"
            RefTypeMultiComboBox.SelectedIndex = index
        End Sub

        ''' <summary>
        ''' Copies the current type and number into a fresh entity so they can be restored, then
        ''' applies the control values. If CheckUniqueness returns True, both fields are rolled
        ''' back, a message is shown and False is returned, so the pane stays open.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            Dim result As Boolean = True
            Dim factory As New EntityFactory
            Dim oldReference As ReferenceEntity = factory.CreateEntity(GetType(ReferenceEntity))
            oldReference.ReferenceType = _Reference.ReferenceType
            oldReference.ReferenceNumber = _Reference.ReferenceNumber

            _Reference.ReferenceType = RefTypeMultiComboBox.SelectedItem
            _Reference.ReferenceNumber = ReferenceNumberEditBox.Text
            If CType(_Reference, DataAwareManager).CheckUniqueness Then
                _Reference.ReferenceType = oldReference.ReferenceType
                _Reference.ReferenceNumber = oldReference.ReferenceNumber
                Obtavo.Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                    "Save Reference", "The reference cannot be saved", _
                    New String() {"A reference with the same type and number already exists.", _
                                  "Please enter a unique number or type for this reference or use the existing one."})

                result = False
            End If

            Return result

        End Function

        ''' <summary>
        ''' The same identifier is returned whatever the load arguments are.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "REFERENCE"
        End Function

        Private Sub Save()
            ' When SaveData returns False, no modal result is set and the form remains as it was.
            If SaveData() Then
                DirectCast(Me.ParentForm, Obtavo.Windows.TaskForm).SetModalResult(DialogResult.OK)
            End If
        End Sub

        Private Sub UiCommandBarLocations_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
            ' Moving focus to the number box takes it off the combo box before Save reads the
            ' combo's selection.
            ReferenceNumberEditBox.Focus()
            Select Case e.Command.Key
                Case COMMAND_Save
                    Save()
                Case COMMAND_Close
                    ' Close sets the result to Cancel first, so a caller reading the modal result
                    ' sees Cancel rather than OK.
                    With DirectCast(Me.ParentForm, Obtavo.Windows.TaskForm)
                        .SetModalResult(DialogResult.Cancel)
                        .Close()
                    End With
            End Select
        End Sub

        Private Sub RefTypeMultiComboBox_ImageClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles RefTypeMultiComboBox.ImageClicked
            EditComboBoxItems(RefTypeMultiComboBox, GetType(ReferenceTypeEntity), "Reference Type", "Reference Types")
        End Sub

        Private Sub RefTypeMultiComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles RefTypeMultiComboBox.ValueSelected
            ' Selecting a type marks the pane as changed, even if the number is untouched.
            IsModified = True
        End Sub
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
            ' Enter saves from anywhere except inside the combo box. There, the key passes through
            ' and is handled by the KeyUp handler below; returning True stops further processing
            ' of the key.
            If (keyData = Keys.Enter) AndAlso Not RefTypeMultiComboBox.ContainsFocus Then
                Save()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
        Private Sub RefTypeMultiComboBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefTypeMultiComboBox.KeyUp
            ' An Enter released within half a second of construction is ignored. For example, a
            ' release 0.3 s after opening does nothing, while one 0.6 s after opening saves. A key
            ' press that opened the pane therefore does not save it at once.
            If e.KeyCode = Keys.Enter AndAlso (_OpenedTime + TimeSpan.FromSeconds(0.5) < DateTime.Now) Then
                Save()
            End If
        End Sub

    End Class
End Namespace
