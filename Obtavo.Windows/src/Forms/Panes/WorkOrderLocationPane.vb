' Lets the user pick a storage location from a tree of the current owner's warehouse root
' locations and reports the choice through the host TaskForm's modal result. LoadPaneInternal
' fills the tree, or closes the form with Cancel when the owner has no warehouses. Tree selection,
' double-click, the Enter key and the Save command all write to the shared _Location field, which
' a caller reads through EntryLocation once the form closes with OK.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports System.Security.Permissions

Namespace Forms.Panes

Partial Public Class WorkOrderLocationPane
	Inherits GenericPane

    ''' <summary>
    ''' Holds the chosen location. A caller may preset it through EntryLocation before loading, and
    ''' selection events overwrite it.
    ''' </summary>
    Private _Location As LocationEntity

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property EntryLocation() As LocationEntity
        Get
            Return _Location
        End Get
        Set(ByVal Value As LocationEntity)
            _Location = Value
        End Set
    End Property

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray LoadArgs() As Object)
        ' Marks the load as synchronous, so the whole tree is built inside this method.
        IsAsyncMethod = False


        'Set AppUser & CurrentOwner to user who is currently logged in
        Dim AppUser As UserEntity = Me.AppUser
        Dim CurrentOwner As OwnerEntity = AppUser.CurrentOwner

        Dim configFile As New Xml.XmlDocument
        ' The user's layout XML for the location tree is parsed once, and every node created below
        ' receives the same document.
        Dim directTree As String = AppUser.GetControlLayout("TreeViewLocations")
        configFile.LoadXml(directTree)

        ' With no warehouses there is nothing to pick, so the user is told why and the host form
        ' closes with Cancel, leaving _Location untouched.
        If CurrentOwner.Warehouses.Count = 0 Then
            Dim ErrMsg As New String("At least one storage location must be associated with the account to perform this operation")
            Dim ErrMsg2(2) As String
            ErrMsg2(0) = "Please add a storage location to this acount and then proceed."
            ErrMsg2(1) = "You may add a storage location by editing the account details."
            ErrMsg2(2) = "If you are not permitted to do so, please contact your manager."
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.ERR, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "There are no available storage locations ", ErrMsg, ErrMsg2)
            Dim parentForm As TaskForm = CType(Me.ParentForm, TaskForm)
            parentForm.SetModalResult(DialogResult.Cancel)
            parentForm.Close()
        Else
            Dim aWarehouse As WarehouseEntity
            Dim location As LocationEntity
            For Each aWarehouse In CurrentOwner.Warehouses
                ' Each warehouse adds only its root location as a top-level node, except roots
                ' named exactly "* All Locations *". For example, a root named "Main" gets a node
                ' and one named "* All Locations *" does not.
                If aWarehouse.RootLocation.Name.CompareTo("* All Locations *") <> 0 Then
                    location = aWarehouse.RootLocation
                    Dim newNode As DataBoundNode = New DataBoundNode(location, configFile)
                    TreeViewLocation.Nodes.Add(newNode)
                    newNode.Text = location.Name
                End If
            Next
            TreeViewLocation.ImageList = MainImageList

            ' When the caller did not preset a location, the first node, if any, becomes the default, so OK
            ' works without the user clicking a node.
            If IsEmpty(_Location) AndAlso TreeViewLocation.Nodes.Count > 0 Then
                Dim nodeA As DataBoundNode = TreeViewLocation.Nodes(0)
                _Location = nodeA.Entity
            End If

        End If
   End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

    End Sub


    Private Sub UiCommandBarLocation_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarLocation.CommandClick

        ' Close always cancels. Save closes with OK only when a location is held; otherwise the
        ' click does nothing and the pane stays open. Other command keys are ignored.
        Select Case e.Command.Key

            Case COMMAND_Close
                Dim aTaskForm As TaskForm = CType(Me.ParentForm, TaskForm)
                aTaskForm.SetModalResult(DialogResult.Cancel)
                aTaskForm.Close()
            Case COMMAND_Save
                If Not IsEmpty(_Location) Then
                    Dim aTaskForm As TaskForm = Me.ParentForm
                    aTaskForm.SetModalResult(DialogResult.OK)
                    aTaskForm.Close()
                End If
            Case Else
        End Select


    End Sub


    Private Sub TreeViewLocation_EntitySelected1(ByVal sender As System.Object, ByVal e As EntitySelectedEventArgs) Handles TreeViewLocation.EntitySelected
        ' Every selection replaces the stored location, so Save returns the most recently selected
        ' node's entity, or the default set at load.
        _Location = CType(e.Entity, LocationEntity)
    End Sub

    Private Sub TreeViewLocation_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeViewLocation.DoubleClick
        ' Without a selected node the user is prompted and the form stays open. Otherwise the
        ' node's entity is taken and the form closes with OK.
        If IsEmpty(TreeViewLocation.SelectedNode) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.ERR, System.Windows.Forms.MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Select Location", "Please select a location from the tree", New String() {})
        Else
            Dim nodeDb As DataBoundNode = TreeViewLocation.SelectedNode
            _Location = nodeDb.Entity
            Dim parentForm As TaskForm = CType(Me.ParentForm, TaskForm)
            parentForm.SetModalResult(DialogResult.OK)
            parentForm.Close()
        End If
    End Sub

    Private Sub TreeViewLocation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TreeViewLocation.KeyUp
        ' Enter acts like a double-click, but closes only when the selected node yields a
        ' non-empty entity. The field is still overwritten with whatever that node holds.
        If e.KeyCode = Keys.Enter Then

            If Not IsEmpty(TreeViewLocation.SelectedNode) Then
                Dim nodeDb As DataBoundNode = TreeViewLocation.SelectedNode
                _Location = nodeDb.Entity
                If Not IsEmpty(_Location) Then
                    Dim parentForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    parentForm.SetModalResult(DialogResult.OK)
                    parentForm.Close()
                End If
            End If
        End If

    End Sub

End Class


End Namespace
