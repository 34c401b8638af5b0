' Presents a GenericOwnedEntityCollection as a list of PriceListEntity objects that belong to one
' OwnerEntity. Each typed member forwards to the base: Item casts the stored element back,
' Contains and IndexOf widen their argument to GenericEntity, and the rest pass it unchanged. The
' owner from the constructor is read back as Owner when CreateTypedManager builds an entity from
' an id and when Select builds a filtered sibling collection, so both stay tied to one owner.
' ManagerType and EntityTypeId tell the base what it holds.
Imports System.xml
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class PriceListEntityCollection
    Inherits GenericOwnedEntityCollection

#Region "Constructors"
    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Only the owner is supplied; the parent, command name, parameter names and id are all
        ' Nothing, so a publicly built collection has no parent.
        MyClass.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
        ByVal currentOwner As OwnerEntity, _
       ByVal commandName As String, _
        ByVal parentParameterName As String, _
       ByVal addedParameterName As String, _
       ByVal removedParameterName As String, _
       ByVal guidId As String)

        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
      ByVal newProperties As CommonDataSet, _
     ByVal condition As FilterCondition, _
      ByVal currentOwner As OwnerEntity, _
      ByVal commandName As String, _
      ByVal parentParameterName As String, _
      ByVal addedParameterName As String, _
      ByVal removedParameterName As String, _
      ByVal guidId As String)

        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub
#End Region

#Region "Public Properties"

    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As PriceListEntity
        Get
            ' Throws InvalidCastException if the stored element is not a PriceListEntity; a
            ' Nothing element is returned as Nothing.
            Return CType(MyBase.Item(index), PriceListEntity)
        End Get
    End Property
#End Region

#Region "Protected Properties"

    ''' <summary>
    ''' Returns the type of price list the collection holds
    ''' </summary>
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            ' Must agree with the cast in Item and the class created in CreateTypedManager.
            Return GetType(PriceListEntity)
        End Get
    End Property

    ''' <summary>
    ''' Returns the entity type of the price list the collection holds
    ''' </summary>
    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.PriceListEntity
        End Get
    End Property

#End Region

#Region "Public Methods"

    Public Overloads Sub Add(ByVal value As PriceListEntity)

        MyBase.Add(value)

    End Sub

    Public Overloads Function Contains(ByVal value As PriceListEntity) As Boolean
        ' The upcast makes the call use the base overload that takes a GenericEntity.
        Return MyBase.Contains(CType(value, GenericEntity))
    End Function

    Public Overloads Function IndexOf(ByVal value As PriceListEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As PriceListEntity)


        MyBase.Insert(index, value)

    End Sub

    Public Overloads Sub Remove(ByVal value As PriceListEntity)

        MyBase.Remove(value)
    End Sub

    Public Overloads Sub CopyTo(ByVal array() As PriceListEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    ''' <summary>
    ''' Returns a new collection on every call. It takes the parent, data set, command, parameter
    ''' names, id and Me.Owner from this one, so only its filter differs.
    ''' </summary>
    Public Overloads Function [Select](ByVal filter As FilterCondition) As PriceListEntityCollection
        Dim subset As PriceListEntityCollection


        'Create a composite filter from the additional FilterCondition and 
        'the filter used to populate the main collection
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)

        'Load data
        subset = New PriceListEntityCollection(Me.Parent, Me.Properties, compositeFilter, Me.Owner, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id)

        Return subset
    End Function
#End Region

#Region "Protected Methods"

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Passes Owner after the id, tying each price list to this collection's owner.
        Return New PriceListEntity(id, Owner)
    End Function
#End Region


End Class
