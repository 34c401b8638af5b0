''' <summary>
''' Holds CycleCountingStatusEntity objects on top of GenericManagedEntityCollection. Every
''' constructor takes a ManagerEntity, and the base keeps it as Manager. The typed indexer and list
''' overloads cast between CycleCountingStatusEntity and GenericEntity. The overridden properties
''' give the base the element class and a fixed entity-type code. CreateTypedManager builds elements
''' from ids, and Select makes a filtered collection that keeps the same Manager, parent, data set,
''' command names and Id.
''' </summary>
Public Class CycleCountingStatusEntityCollection
    Inherits GenericManagedEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As CycleCountingStatusEntity
        Get
            ' DirectCast raises InvalidCastException for an element of any other entity type,
            ' rather than returning Nothing.
            Return DirectCast(MyBase.Item(index), CycleCountingStatusEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(CycleCountingStatusEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' The integer 46 is converted to the enum by CType, which does not check that the enum
            ' defines it.
            Return CType(46, Obtavo.DataAccess.GenericDBManager.EntityType)
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New(ByVal currentManager As ManagerEntity)
        ' The only public constructor requires a manager. The remaining five Nothing arguments
        ' bind to the seven-parameter base constructor and leave the collection without a parent,
        ' command or parameter names.
        MyBase.New(Nothing, currentManager, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                             ByVal currentManager As ManagerEntity, _
                             ByVal commandName As String, _
                             ByVal parentParameterName As String, _
                             ByVal addedParameterName As String, _
                             ByVal removedParameterName As String, _
                             ByVal guidId As String)
        MyBase.New(parent, currentManager, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                              ByVal newProperties As Common.CommonDataSet, _
                              ByVal condition As Common.FilterCondition, _
                              ByVal currentManager As ManagerEntity, _
                              ByVal commandName As String, _
                              ByVal parentParameterName As String, _
                              ByVal addedParameterName As String, _
                              ByVal removedParameterName As String, _
                              ByVal guidId As String)
        ' This is the overload Select calls. It passes the data set, the condition and the manager
        ' together, so a derived collection keeps every setting of its source.
        MyBase.new(parent, newProperties, condition, currentManager, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Overloaded Methods"

    Public Overloads Sub Add(ByVal value As CycleCountingStatusEntity)
        ' The upcast binds the call to the base overload that takes a GenericEntity.
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As CycleCountingStatusEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As CycleCountingStatusEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As CycleCountingStatusEntity)
        MyBase.Insert(index, CType(value, GenericEntity))
    End Sub

    Public Overloads Sub Remove(ByVal value As CycleCountingStatusEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal array As CycleCountingStatusEntity(), _
                                    ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

#End Region

#Region " Methods "

    Public Function [Select](ByVal filter As Common.FilterCondition) As CycleCountingStatusEntityCollection
        Dim compFilter As Common.FilterCondition = CreateCompositeFilter(filter)
        ' Manager is passed on along with Parent, Properties, the names and Id, so the filtered
        ' result stays tied to the same ManagerEntity. Its condition is the merge of filter with
        ' this collection's own, made by CreateCompositeFilter.
        [Select] = New CycleCountingStatusEntityCollection(Parent, Properties, compFilter, _
                                                Manager, CommandName, ParentParameterName, _
                                                AddedParameterName, RemovedParameterName, _
                                                Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Only the id is passed; the collection's Manager is not handed to the new entity here.
        Return New CycleCountingStatusEntity(id)
    End Function

#End Region

End Class
