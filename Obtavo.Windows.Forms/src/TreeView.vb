' Extends the tree control for data-bound entity nodes. While dragging, the node under the cursor
' is highlighted and expands itself after a half-second hover. Selecting a node raises
' EntitySelected and expands it. Child levels load only when a node with a placeholder child is
' first expanded. Setting CurrentDropTarget starts the timer, the Tick handler expands that node,
' and leaving the control clears the target.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic

Partial Public Class [TreeView]

   ''' <summary>
   ''' Created disabled in the constructor and started only through the CurrentDropTarget setter.
   ''' </summary>
   Private WithEvents _ExpandTimer As System.Windows.Forms.Timer
   Private WithEvents _TaskBroadcaster As TaskBroadcaster
   Private _CurrentDropTarget As System.Windows.Forms.TreeNode

   Private _TaskIdentifier As String

   Public Sub New(ByVal Container As System.ComponentModel.IContainer)
     ' MyClass.New runs the parameterless constructor first, so the timer exists before the
     ' control joins the container.
     MyClass.New()
     Container.Add(Me)
     Me.Sorted = False
   End Sub

   Public Sub New()
     MyBase.New()

     'This call is required by the Windows Form Designer.
     InitializeComponent()

     'Add any initialization after the InitializeComponent() call
     Me.SelectedNode = Nothing
     Sorted = False
     _ExpandTimer = New System.Windows.Forms.Timer
     ' Hover delay of 500 ms before the highlighted drop target auto-expands.
     _ExpandTimer.Interval = 500
     _ExpandTimer.Enabled = False
   End Sub

#Region " New Properties & Methods "
	<System.ComponentModel.Browsable(False)> _
	Public Property CurrentDropTarget() As System.Windows.Forms.TreeNode
		Get
			Return _CurrentDropTarget
		End Get
		Set(ByVal Value As System.Windows.Forms.TreeNode)
			' Cancel is never set True, so any non-null target gets the highlight repainted and
			' the timer started.
			Dim Cancel As Boolean
			' Reassigning the same node skips the stop, so a running timer keeps counting instead
			' of restarting.
			If Not Value Is _CurrentDropTarget Then
				StopExpandTimer()
				If Not _CurrentDropTarget Is Nothing Then
					' Puts the control's own colours back on the previous target before the
					' highlight moves.
					_CurrentDropTarget.BackColor = BackColor
					_CurrentDropTarget.ForeColor = ForeColor
				End If
				_CurrentDropTarget = Value
				Cancel = False
			End If
			If Not Cancel AndAlso Not _CurrentDropTarget Is Nothing Then
				_CurrentDropTarget.BackColor = System.Drawing.Color.Blue
				_CurrentDropTarget.ForeColor = System.Drawing.Color.White
				StartExpandTimer()
			End If
		End Set
	End Property


	Public Event EntitySelected(ByVal sender As Object, ByVal e As EntitySelectedEventArgs)

	''' <summary>
	''' Tests the given node, then its direct children. For a non-matching child whose first child
	''' is not the "*" placeholder, it recurses into each grandchild, so unloaded levels are never
	''' searched. The loop stops only on a direct-child match; deeper matches are written through
	''' the ByRef returnedNode while the loop goes on. If nothing matches, the caller's own
	''' returnedNode comes back unchanged.
	''' </summary>
	Public Function FindNode(ByVal node As DataBoundNode, ByVal id As Integer, ByRef returnedNode As DataBoundNode) As DataBoundNode
     Dim tmpNode As DataBoundNode
     If node.Entity.Id = id Then
       returnedNode = node
     Else
       Dim blnFound As Boolean = False
       Dim i As Integer = 0
       While Not blnFound AndAlso i < node.Nodes.Count
         tmpNode = node.Nodes(i)
         If tmpNode.Entity.Id = id Then
           returnedNode = tmpNode
           blnFound = True
         Else
           If Not tmpNode.FirstNode Is Nothing AndAlso tmpNode.FirstNode.Text <> "*" Then
             For Each nd As DataBoundNode In tmpNode.Nodes
               FindNode(nd, id, returnedNode)
             Next
           End If
         End If
         i += 1
       End While
     End If
     Return returnedNode
   End Function

	''' <summary>
	''' Reloads the selected entity from its own id and raises EntitySelected with this control as
	''' sender. Nothing happens when no node is selected.
	''' </summary>
	Public Sub RefreshCurrentNode()
		Dim selectedNode As System.Windows.Forms.TreeNode = Me.SelectedNode
		Dim evt As EntitySelectedEventArgs

		If Not selectedNode Is Nothing Then
			Dim node As DataBoundNode = CType(selectedNode, DataBoundNode)
			Dim entity As IBindableNode = node.Entity
			entity.Load(entity.Id)
			evt = EntitySelectedEventArgs.CreateEntitySelectedEventArgs(selectedNode, Me, CType(entity, GenericEntity))
			RaiseEvent EntitySelected(Me, evt)
		End If
	End Sub

	Public Sub SetActiveNode(ByVal node As System.Windows.Forms.TreeNode)

	End Sub

   Private Sub StartExpandTimer()
     _ExpandTimer.Enabled = True
     _ExpandTimer.Start()
   End Sub
   Private Sub StopExpandTimer()
     _exPandTimer.Stop()
     _ExpandTimer.Enabled = False
   End Sub

#End Region


#Region " Private "

   Private _AllowSelect As Boolean = False
   Public Property AllowSelect() As Boolean
     Get
       Return _AllowSelect
     End Get
     Set(ByVal Value As Boolean)
       _AllowSelect = Value
     End Set
   End Property

	Private _SortProperty As String = "Name"
	<System.ComponentModel.DefaultValue("Name"), System.ComponentModel.Browsable(True)>
	Public Property SortProperty() As String
		Get
			Return _SortProperty
		End Get
		Set(ByVal Value As String)
			_sortproperty = Value
		End Set
	End Property

   Private Sub TreeView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles MyBase.AfterSelect
     Dim evt As EntitySelectedEventArgs
     Dim node As DataBoundNode = CType(e.Node, DataBoundNode)
     Dim entity As IBindableNode = node.Entity

     ' Action Unknown means code set the selection. User selections always raise the event and
     ' expand the node, while code selections do so only when AllowSelect is True.
     If e.Action <> TreeViewAction.Unknown Then
       evt = EntitySelectedEventArgs.CreateEntitySelectedEventArgs(node, Me, CType(entity, GenericEntity))
       RaiseEvent EntitySelected(sender, evt)
       If Not node.IsExpanded Then
         node.Expand()
       End If
     ElseIf Me.AllowSelect Then
       evt = EntitySelectedEventArgs.CreateEntitySelectedEventArgs(node, Me, CType(entity, GenericEntity))
       RaiseEvent EntitySelected(sender, evt)
       If Not node.IsExpanded Then
         node.Expand()
       End If
     End If
   End Sub

   ''' <summary>
   ''' A single left click on a node clears the selection first, so a click on the node that is
   ''' already selected selects it again. The selection is cleared before the base class takes
   ''' the click, which then selects the clicked node.
   ''' </summary>
   Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
     Select Case e.Button
       Case MouseButtons.Left
         Dim node As System.Windows.Forms.TreeNode = Me.GetNodeAt(e.X, e.Y)
         ' Only single clicks clear the selection, so a double-click keeps its normal handling.
         If Not node Is Nothing AndAlso e.Clicks = 1 Then
           Me.SelectedNode = Nothing
         End If
     End Select
     MyBase.OnMouseDown(e)
   End Sub

   Private Sub TreeView_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles MyBase.BeforeExpand
     Dim node As DataBoundNode = CType(e.Node, DataBoundNode)

     ' if the seen node does not have any real child nodes.
     If Not TypeOf (node.Nodes(0)) Is DataBoundNode Then
       node.Nodes.RemoveAt(0)
       If Not Basic.IsEmpty(node.ImageIndex) Then
         node.LoadNextLevel()
       Else
         node.LoadNextLevel()
       End If
     End If
   End Sub

   Private Sub TreeView_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
     ' Each of these three leave events clears the target, which restores the colours and stops
     ' the timer.
     CurrentDropTarget = Nothing
   End Sub
   Private Sub TreeView_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DragLeave
     CurrentDropTarget = Nothing
   End Sub
   Private Sub TreeView_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
     CurrentDropTarget = Nothing
   End Sub

   Private Sub _ExpandTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ExpandTimer.Tick
     ' Stopping after the expand means each hover expands the target once, until the target is set
     ' again.
     If Not Basic.IsEmpty(Me.CurrentDropTarget) Then
       CurrentDropTarget.Expand()
       StopExpandTimer()
     End If
   End Sub

#End Region

End Class
