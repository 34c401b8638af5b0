' A user control that lists messages beside an info or error icon and switches between a collapsed
' and an expanded height. Messages are kept in an observable collection, and its ListChanged
' handler copies each added or deleted item into the list box, swaps the icon and shows the
' control. When the collection becomes empty, the caption goes back into the list box and a timer
' hides the control after a delay, unless one of the always-visible flags is set. A VisibleChanged
' handler forces the control back on while those flags or design mode apply, and it keeps an
' attached splitter's visibility in step. Clicks on list entries are reported by index, and the
' link label toggles between the two heights.
Imports System.Drawing.Design


Public Class MessageSummary

    Dim _IsExpanded As Boolean
    Dim _ExpandedHeight As Integer
    Dim _CollapsedHeight As Integer
    Dim _ExpandText As String = "Expand"
    Dim _CollapseText As String = "Collapse"
    Dim _Splitter As Splitter
    Dim _IsAlwaysVisible As Boolean
    Dim _Caption As String
    Dim _IsExpandable As Boolean
    Dim _IsCaptionAlwaysVisible As Boolean
    ''' <summary>
    ''' Declared WithEvents so that the ListChanged handler is rewired whenever this field is
    ''' reassigned, including when the Messages getter or setter recreates it.
    ''' </summary>
    Dim WithEvents _Messages As Common.ObjectCollection

    ''' <summary>
    ''' Used as a one-shot delay: the Tick handler stops it after its first tick.
    ''' </summary>
    Dim WithEvents _VisibilityTimer As Timer
    Dim _InvalidBackColor As Color
    Dim _AllowResize As Boolean = False

    ''' <summary>
    ''' Slot indexes into the MessageIcons image list; InfoImage and ErrorImage read and write these
    ''' positions.
    ''' </summary>
    Private Const ICONS_Info As Integer = 0
    Private Const ICONS_Error As Integer = 1

    ''' <summary>
    ''' Calls Start or Stop only when the timer's current state differs from the one requested, so
    ''' redundant calls are skipped.
    ''' </summary>
    Private Sub ToggleTimer(ByVal timer As Timer, ByVal enabled As Boolean)
        If enabled AndAlso Not timer.Enabled Then
            timer.Start()
        ElseIf (Not enabled AndAlso timer.Enabled) Then
            timer.Stop()
        End If
    End Sub

#Region "Constructor"

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _VisibilityTimer = New Timer()
        ' Default hide delay in milliseconds, which matches the DefaultValue declared on
        ' VisibilityTimerDelay.
        _VisibilityTimer.Interval = 1000

        ' These only store the heights; Height itself changes when the expand/collapse link is
        ' clicked.
        ExpandedHeight = 84
        CollapsedHeight = 24

        ' Runs through the setter, which creates _Messages because it is still empty and then
        ' copies nothing from this fresh empty collection, so the object passed here is never
        ' kept.
        Messages = New Common.ObjectCollection()

    End Sub

#End Region

#Region "Properties"

    <ComponentModel.Description("Determines the initial expanded state of the control"), _
        ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property IsExpanded() As Boolean
        Get
            Return _IsExpanded
        End Get
        Set(ByVal Value As Boolean)
            ' Only stores the flag; the button text and Height are not updated here. The link
            ' click inverts this value, so setting True and then clicking gives the collapsed
            ' height.
            _IsExpanded = Value
        End Set
    End Property

    <ComponentModel.Description("Determines the height of the control when expanded"), _
        ComponentModel.DefaultValue(GetType(Integer), "84")> _
    Public Property ExpandedHeight() As Integer
        Get
            Return _ExpandedHeight
        End Get
        Set(ByVal Value As Integer)
            _ExpandedHeight = Value
        End Set
    End Property

    <ComponentModel.Description("Determines the height of the control when collapsed"), _
        ComponentModel.DefaultValue(GetType(Integer), "24")> _
    Public Property CollapsedHeight() As Integer
        Get
            Return _CollapsedHeight
        End Get
        Set(ByVal Value As Integer)
            _CollapsedHeight = Value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    Public Property Messages() As IList
        Get
            ' The collection is recreated on demand, so callers always receive a live list whose
            ' changes raise ListChanged.
            If Common.Basic.IsEmpty(_Messages) Then _Messages = New Common.ObjectCollection()

            Return _Messages
        End Get

        Set(ByVal Value As IList)
            ' The passed list is never stored: each item is converted with ToString and added to
            ' the existing collection, so later changes to the caller's list are not reflected
            ' here. Each Add goes through the ListChanged handler, which updates the list box one
            ' item at a time.
            If Common.Basic.IsEmpty(_Messages) Then
                _Messages = New Common.ObjectCollection
            Else
                _Messages.Clear()
            End If
            Dim message As String

            Dim objMessage As Object
            If Not Common.Basic.IsEmpty(Value) Then
                For Each objMessage In Value
                    message = objMessage.ToString
                    _Messages.Add(message)
                Next
            End If
        End Set
    End Property

    <ComponentModel.Description("The image that appears on the message summary bar when errors are displayed")> _
    Public Property ErrorImage() As System.Drawing.Image
        Get
            ' The error image is slot 1 of the image list.
            Return MessageIcons.Images(ICONS_Error)
        End Get
        Set(ByVal Value As System.Drawing.Image)
            MessageIcons.Images(ICONS_Error) = Value

            ' The displayed icon is replaced only while messages exist, which is the state in
            ' which the error icon is shown.
            If _Messages.Count > 0 Then
                MessageIconImage.Image = Value
            End If
        End Set
    End Property

    <ComponentModel.Description("The image that appears on the message summary bar when information is displayed")> _
    Public Property InfoImage() As System.Drawing.Image
        Get
            ' The info image is slot 0 of the image list.
            Return MessageIcons.Images(ICONS_Info)
        End Get
        Set(ByVal Value As System.Drawing.Image)
            MessageIcons.Images(ICONS_Info) = Value

            ' The displayed icon is replaced only while there are no messages, which is the state
            ' in which the info icon is shown.
            If _Messages.Count = 0 Then
                MessageIconImage.Image = Value
            End If
        End Set
    End Property

    <ComponentModel.Description("The splitter attached to the control")> _
    Public Property Splitter() As System.Windows.Forms.Splitter
        Get
            Return _Splitter
        End Get
        Set(ByVal Value As System.Windows.Forms.Splitter)
            _Splitter = Value
        End Set
    End Property

    <ComponentModel.Description("The text to show on the expand/collapse button to indicate that clicking the button will expand the control"), _
        ComponentModel.DefaultValue(GetType(String), "Expand")> _
    Public Property ExpandText() As String
        Get
            Return _ExpandText
        End Get
        Set(ByVal Value As String)
            _ExpandText = Value
        End Set
    End Property

    <ComponentModel.Description("The text to show on the expand/collapse button to indicate that clicking the button will collapse the control"), _
        ComponentModel.DefaultValue(GetType(String), "Collapse")> _
    Public Property CollapseText() As String
        Get
            Return _CollapseText
        End Get
        Set(ByVal Value As String)
            _CollapseText = Value
        End Set
    End Property

    <ComponentModel.Description("Determines whether this MessageSummary control can be hidden at all"), _
        ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property IsAlwaysVisible() As Boolean
        Get
            Return _IsAlwaysVisible
        End Get
        Set(ByVal Value As Boolean)
            _IsAlwaysVisible = Value

            ' Setting True forces the control visible, but setting False does not hide it.
            If _IsAlwaysVisible Then
                Visible = True
            End If
        End Set
    End Property

    <ComponentModel.Browsable(True), _
        ComponentModel.Description("The text to display on the control when there are no messages")> _
    Public Property Caption() As String
        Get
            Return Common.Basic.AsString(_Caption)
        End Get

        Set(ByVal Value As String)
            _Caption = Common.Basic.AsString(Value)

            ' While messages are present the caption is only stored; it enters the list box later,
            ' when the ListChanged handler sees the collection become empty.
            If _Messages.Count = 0 Then
                MessageListBox.Items.Clear()
                MessageListBox.Items.Add(_Caption)
            End If
        End Set
    End Property

    <ComponentModel.Browsable(True), _
     ComponentModel.Description("Determines whether the messge summary can be expanded. The expand\collapse command is rendered unavailable when False")> _
    Public Property IsExpandable() As Boolean
        Get
            Return _IsExpandable
        End Get

        Set(ByVal Value As Boolean)
            _IsExpandable = Value
            ' Hiding the panel removes the expand/collapse link, so the height can no longer be
            ' toggled by the user.
            ExpandCollapsePanel.Visible = _IsExpandable
        End Set
    End Property

    <ComponentModel.Description("Determines whether this MessageSummary control can be hidden if there is caption"), _
            ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property IsCaptionAlwaysVisible() As Boolean
        Get
            Return _IsCaptionAlwaysVisible
        End Get

        Set(ByVal Value As Boolean)
            _IsCaptionAlwaysVisible = Value
            ' Skipped when IsAlwaysVisible is set. Otherwise, for example, a False flag with an
            ' empty caption hides the control, and a non-empty caption shows it.
            If Not _IsAlwaysVisible Then Visible = _IsCaptionAlwaysVisible Or Not (Common.Basic.IsEmpty(Caption))
        End Set
    End Property

    <ComponentModel.DefaultValue(1000), _
     ComponentModel.Description("Gets or retrieves the number of milliseconds to delay before hiding the control")> _
    Public Property VisibilityTimerDelay() As Integer
        Get
            ' The delay is stored directly on the timer, so it depends on the constructor having
            ' created _VisibilityTimer.
            Return _VisibilityTimer.Interval
        End Get
        Set(ByVal Value As Integer)
            _VisibilityTimer.Interval = Value
        End Set
    End Property

    <ComponentModel.Description("The background color for controls with invalid data")> _
    Public Property InvalidBackColor() As System.Drawing.Color
        Get
            Return _InvalidBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _InvalidBackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the internal list box itself, so a caller can change its items outside the
    ''' synchronisation done by the ListChanged handler.
    ''' </summary>
    Public ReadOnly Property InteralListBox() As ListBox
        Get
            Return (MessageListBox)
        End Get
    End Property

    <ComponentModel.Description("Determines whether this MessageSummary control can be resized "), _
   ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property AllowResize() As Boolean
        Get
            Return _AllowResize
        End Get
        Set(ByVal value As Boolean)
            _AllowResize = value
        End Set
    End Property

#End Region

#Region "Events"

    Public Event MessageClicked(ByVal MessageIndex As Integer)
    Public Event ExpandCollapseChanged(ByVal IsExpanded As Boolean)

    Private Sub ExpandCollapseButton_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ExpandCollapseButton.LinkClicked
        ' The current state is inverted first, and the text and height are then chosen from the
        ' new state.
        _IsExpanded = Not _IsExpanded

        If _IsExpanded Then
            ExpandCollapseButton.Text = _CollapseText
            Height = ExpandedHeight
        Else
            ExpandCollapseButton.Text = _ExpandText
            Height = CollapsedHeight
        End If
        ' Raised after Height has been applied, so handlers see the new size.
        RaiseEvent ExpandCollapseChanged(_IsExpanded)
    End Sub

    Private Sub MessageListBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MessageListBox.MouseUp
        ' Clicks are ignored while only the caption row is shown.
        If _Messages.Count > 0 Then
            Dim MouseLocation As New Point(e.X, e.Y)
            ' IndexFromPoint returns ListBox.NoMatches (-1) when the click falls below the last
            ' item, and that value is passed on unchanged.
            Dim Index As Integer = MessageListBox.IndexFromPoint(MouseLocation)
            RaiseEvent MessageClicked(Index)
        End If
    End Sub

    Private Sub MessageSummary_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Assigning Visible inside its own change handler would re-enter this method, so the
        ' handler is detached around the assignment.
        If IsAlwaysVisible Or DesignMode Or IsCaptionAlwaysVisible Then
            RemoveHandler Me.VisibleChanged, AddressOf MessageSummary_VisibleChanged
            Visible = True
            AddHandler Me.VisibleChanged, AddressOf MessageSummary_VisibleChanged
        End If
        ' An attached splitter is shown or hidden together with the control.
        If Not Common.Basic.IsEmpty(_Splitter) Then
            _Splitter.Visible = Visible
        End If
        If Visible Then
            Invalidate()
        End If
    End Sub

    Private Sub _Messages_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _Messages.ListChanged
        ' Cancels any pending hide, so a message added during the delay keeps the control visible.
        _VisibilityTimer.Stop()
        Dim Messages As ComponentModel.IBindingList = CType(sender, ComponentModel.IBindingList)
        Select Case e.ListChangedType
            Case ComponentModel.ListChangedType.ItemAdded
                ' A count of 1 after an add means this is the first message, so the caption row is
                ' cleared before the message is inserted.
                If Messages.Count = 1 Then
                    MessageListBox.Items.Clear()
                End If
                ' The item is inserted at the same index it has in the collection, which keeps
                ' list box rows and collection positions aligned so that MessageClicked indexes
                ' match.
                MessageListBox.Items.Insert(e.NewIndex, Messages.Item(e.NewIndex))
                MessageListBox.Cursor = Cursors.Hand
                MessageIconImage.Image = ErrorImage
                Visible = True
            Case ComponentModel.ListChangedType.ItemDeleted
                ' For ItemDeleted, NewIndex holds the position that was removed.
                MessageListBox.Items.RemoveAt(e.NewIndex)
        End Select
        ' This runs after any change type, so an emptied collection always restores the caption
        ' and the info icon.
        If Messages.Count = 0 Then
            MessageListBox.Items.Clear()
            MessageListBox.Cursor = Cursors.Default
            RemoveHandler MessageListBox.MouseUp, Nothing
            Dim captionText As String = Me.Caption
            MessageListBox.Items.Add(captionText)
            If Not IsAlwaysVisible And Not IsCaptionAlwaysVisible Then
                ' The control is hidden only after the delay, and only when neither always-visible
                ' flag is set.
                _VisibilityTimer.Start()
            End If
            MessageIconImage.Image = InfoImage
        End If
    End Sub
#End Region

#Region "Class Methods"

    Private Sub _VisibilityTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _VisibilityTimer.Tick

        ' Hides only if the collection is still empty when the tick arrives; stopping the timer
        ' makes this fire once per start.
        Visible = (Messages.Count > 0)
        _VisibilityTimer.Stop()
    End Sub

    Private Sub MessageSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The splitter is disabled at Load unless resizing is allowed, so changing AllowResize
        ' afterwards does not re-enable it.
        If Not _AllowResize Then
            If Not Common.Basic.IsEmpty(Splitter) Then
                Splitter.Enabled = False
            End If
        End If
    End Sub
#End Region

End Class
