' Builds a lazily expanded tree of business entities. An XmlDocument maps each entity type name to
' the names of the properties that hold its child collections. Each node reads those properties by
' reflection, and if any returns a non-empty collection it adds a '*' child so the node shows an
' expander. LoadNextLevel then turns each entity in those collections into a new DataBoundNode
' that shares the same XmlDocument. Image indexes come from a second mapping keyed by type name
' plus '.ImageIndex'.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports System.Xml
Imports System.Reflection

Public Class DataBoundNode
    Inherits TreeNode

#Region "Member Variables"

    Private _Entity As IBindableNode
    Private _XmlDocument As XmlDocument
    ''' <summary>
    ''' Extra arguments from the image-index constructor; the other two constructors leave this
    ''' Nothing.
    ''' </summary>
    Private _LoadArgs As String()

#End Region

#Region "Public Properties"

    Public ReadOnly Property Entity() As IBindableNode
        Get
            Return _Entity
        End Get
    End Property


    Public ReadOnly Property LoadArgs() As String()
        Get
            Return _LoadArgs
        End Get
    End Property

#End Region

#Region "Constructors"

    Public Sub New(ByVal entity As IBindableNode, ByVal xmlDocument As XmlDocument)
        _Entity = entity
        _XmlDocument = xmlDocument
        Me.Text = _Entity.Name
        ' Runs after _XmlDocument is set because it queries the mapping document; calling it
        ' earlier would dereference a null document.
        CreateVirtulChild()
    End Sub

    ''' <summary>
    ''' The text and children arguments are not read; the node text still comes from the entity's
    ''' Name.
    ''' </summary>
    Public Sub New(ByVal text As String, ByVal children() As TreeNode, ByVal entity As IBindableNode, ByVal xmlDocument As XmlDataDocument)
        _Entity = entity
        Me.Text = _Entity.Name
        _XmlDocument = xmlDocument
        CreateVirtulChild()
    End Sub

    ''' <summary>
    ''' With no trailing arguments the ParamArray yields an empty array, so LoadArgs is empty rather
    ''' than Nothing.
    ''' </summary>
    Public Sub New(ByVal entity As IBindableNode, ByVal xmlDocument As XmlDocument, ByVal imageIndex As Integer, ByVal selectedImageIndex As Integer, ByVal ParamArray loadArgs As String())

        _Entity = entity
        _XmlDocument = xmlDocument
        _LoadArgs = loadArgs
        Me.Text = _Entity.Name
        CreateVirtulChild()

        Me.ImageIndex = imageIndex
        Me.SelectedImageIndex = selectedImageIndex

    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Uses only the first element matching xPath and returns its children, or Nothing when nothing
    ''' matches.
    ''' </summary>
    Private Function XmlElements(ByVal xPath As String) As XmlNodeList

        Dim Elements As XmlNodeList = Nothing
        Dim node As XmlNode = _XmlDocument.SelectSingleNode(xPath)

        If Not Basic.IsNull(node) Then
            Elements = node.ChildNodes
        End If

        Return Elements

    End Function

    ''' <summary>
    ''' Create a virtual child to show at the first time and remove it when expand events occurs
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateVirtulChild()

        Dim ary As GenericCollection()
        ary = Me.GetEntityPropertiesCollection
        ' Length counts only properties whose collections were non-empty, so a node whose
        ' collections are all empty gets no expander.
        If ary.Length > 0 Then
            Dim vnode As New TreeNode("*")
            Nodes.Add(vnode)
        End If

    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Needs the node to be in a tree, since it reads TreeView. Turns off Sorted and the node
    ''' sorter so the tree keeps the order in which nodes are added, and sorts each collection
    ''' ascending by the tree's SortProperty before appending its entities.
    ''' </summary>
    Public Sub LoadNextLevel()

        Dim entityCollArray As GenericCollection() = Me.GetEntityPropertiesCollection()
        Me.TreeView.Sorted = False

        For Each entityProps As GenericCollection In entityCollArray

            Me.TreeView.TreeViewNodeSorter = Nothing
            entityProps.Sort(CType(TreeView, TreeView).SortProperty, System.ComponentModel.ListSortDirection.Ascending)

            For Each e As IBindableNode In entityProps

                Dim imageIndex As Integer = GetEntityImageIndex(e)
                Dim newNode As DataBoundNode
                ' -1 means no image mapping matched, so the plain constructor is used and the
                ' image indexes stay unset.
                If imageIndex <> -1 Then
                    newNode = New DataBoundNode(e, _XmlDocument, imageIndex, imageIndex)

                Else
                    newNode = New DataBoundNode(e, _XmlDocument)
                End If

                ' IsBold is False only for VBFile categories, so only those get the regular
                ' 10-point Times New Roman font.
                If TypeOf newNode.Entity Is CategoryEntity Then
                    If Not newNode.IsBold(CType(newNode.Entity, CategoryEntity)) Then newNode.NodeFont = New Font("Times New Roman", 10, FontStyle.Regular)
                End If
                Nodes.Add(newNode)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Adds to Me.Nodes only entities whose Id is absent from the passed collection, and every node
    ''' there must be a DataBoundNode for the cast to work. It does not sort, and it uses the
    ''' image-index constructor even when the index is -1.
    ''' </summary>
    Public Sub LoadNextLevel(ByVal nodes As TreeNodeCollection)

        Dim entityCollArray As CollectionBase() = Me.GetEntityPropertiesCollection()

        For Each entityProps As CollectionBase In entityCollArray

            For Each e As IBindableNode In entityProps

                Dim imageIndex As Integer = GetEntityImageIndex(e)
                Dim newNode As New DataBoundNode(e, _XmlDocument, imageIndex, imageIndex)
                Dim isExist As Boolean = False
                For Each tnode As TreeNode In nodes
                    If (CType(tnode, DataBoundNode).Entity.Id = e.Id) Then
                        isExist = True
                    End If
                Next
                If Not isExist Then
                    If TypeOf newNode.Entity Is CategoryEntity Then
                        If Not newNode.IsBold(CType(newNode.Entity, CategoryEntity)) Then newNode.NodeFont = New Font("Times New Roman", 10, FontStyle.Regular)
                    End If
                    Me.Nodes.Add(newNode)
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Treats each child's InnerText in the mapping element as a property name on the entity's type
    ''' and keeps the non-empty values as GenericCollection. Example: three listed properties, two
    ''' of them holding items, give an array of length 2.
    ''' </summary>
    Private Function GetEntityPropertiesCollection() As GenericCollection()

        Dim path As String = "//node[@type='" & _Entity.ObjectTypeName & "']"
        Dim Elements As XmlNodeList = XmlElements(path)
        If Basic.IsNull(Elements) Then Return New GenericCollection() {}
        ' Sized for every listed property; the ReDim below trims it to the i filled entries, and
        ' ReDim to -1 yields an empty array.
        Dim entityCollectons(Elements.Count - 1) As GenericCollection

        Dim entityTypeOfThisNode As Type = _Entity.ObjectType
        Dim i As Integer = 0
        For Each propertyNode As Xml.XmlNode In Elements

            Dim propertyValue As Object
            Dim propertyName As String = propertyNode.InnerText

            Dim p As PropertyInfo = entityTypeOfThisNode.GetProperty(propertyName)
            propertyValue = p.GetValue(_Entity, Nothing)

            If Not Basic.IsEmpty(propertyValue) Then
                Dim prop As GenericCollection = CType(propertyValue, GenericCollection)
                entityCollectons(i) = prop
                i = i + 1
            End If

        Next

        ReDim Preserve entityCollectons(i - 1)
        Return entityCollectons

    End Function

    Private Function GetEntityImageIndex(ByVal nodeEntity As IBindableNode) As Integer

        ' The key comes from this node's entity type, but the property is read from the child
        ' entity's type. A missing property returns -1 at once, and the first non-empty value
        ' wins.
        Dim path As String = "//node[@type='" & _Entity.ObjectType.ToString & ".ImageIndex']"
        Dim Elements As XmlNodeList = XmlElements(path)
        Dim entityType As Type = nodeEntity.ObjectType

        If Basic.IsEmpty(Elements) Then
            Return -1
        End If

        For Each propertyNode As Xml.XmlNode In Elements

            Dim propertyValue As Object
            Dim propertyName As String = propertyNode.InnerText

            Dim p As PropertyInfo = entityType.GetProperty(propertyName)
            If Basic.IsEmpty(p) Then Return -1
            propertyValue = p.GetValue(nodeEntity, Nothing)

            If Not Basic.IsEmpty(propertyValue) Then
                Return CType(propertyValue, Integer)
            End If

        Next

        Return -1

    End Function

    ''' <summary>
    ''' Same lookup as GetEntityImageIndex, but keyed with the '.SelectedImageIndex' suffix.
    ''' </summary>
    Private Function GetEntitySelectedImageIndex(ByVal nodeEntity As IBindableNode) As Integer

        Dim path As String = "//node[@type='" & _Entity.ObjectType.ToString & ".SelectedImageIndex']"
        Dim Elements As XmlNodeList = XmlElements(path)
        Dim entityType As Type = nodeEntity.ObjectType

        If Basic.IsEmpty(Elements) Then
            Return -1
        End If

        For Each propertyNode As Xml.XmlNode In Elements

            Dim propertyValue As Object
            Dim propertyName As String = propertyNode.InnerText

            Dim p As PropertyInfo = entityType.GetProperty(propertyName)
            If Basic.IsEmpty(p) Then Return -1
            propertyValue = p.GetValue(nodeEntity, Nothing)

            If Not Basic.IsEmpty(propertyValue) Then
                Return CType(propertyValue, Integer)
            End If

        Next

        Return -1

    End Function

    ''' <summary>
    ''' For VBFile no Return runs, so the default False comes back.
    ''' </summary>
    Private Function IsBold(ByVal category As CategoryEntity) As Boolean
        If category.CategoryType <> CategoryEntity.BuiltinCategoryType.VBFile Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Inserts before the first child whose Text compares greater. Example: with Apple and Melon
    ''' present, Kiwi goes to index 1, and a duplicate text lands after the existing equal ones.
    ''' </summary>
    Public Sub SortedAdd(ByVal node As DataBoundNode)
        Dim i As Integer = 0
        If (Nodes.Count = 0) Then
            Nodes.Add(node)
            Return
        End If
        For i = 0 To Nodes.Count - 1
            If node.Text < Nodes(i).Text Then
                Nodes.Insert(i, node)
                Return
            End If
        Next i
        Nodes.Add(node)
    End Sub

#End Region

End Class
