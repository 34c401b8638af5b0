''' <summary>
''' Presents GenericEntityCollection as a list of CultureEntity objects through shadowed and
''' overloaded typed members. The base class learns which class to build, and the fixed entity-type
''' code, from ManagerType and EntityTypeId. It creates each element from an id through
''' CreateTypedManager. Select builds a filtered copy that reuses the parent, data set, command
''' names and Id. Only the parameterless constructor is public; the Friend constructors let a parent
''' manager wire in its command and parameter names.
''' </summary>
Public Class CultureEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "


    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As CultureEntity
        Get
            ' DirectCast does not convert. An element that is not a CultureEntity raises
            ' InvalidCastException here.
            Return DirectCast(MyBase.Item(index), CultureEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(CultureEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' The integer 57 is cast straight to the enum without validation, so the value reaches
            ' callers unchanged.
            Return CType(57, Obtavo.DataAccess.GenericDBManager.EntityType)
        End Get
    End Property

#End Region


#Region " Constructors "

    Public Sub New()
        ' All eight base arguments are Nothing, giving a standalone collection with no parent,
        ' filter or command set.
        MyBase.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                             ByVal commandName As String, _
                             ByVal parentParameterName As String, _
                             ByVal addedParameterName As String, _
                             ByVal removedParameterName As String, _
                             ByVal guidId As String)
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                              ByVal newProperties As Common.CommonDataSet, _
                              ByVal condition As Common.FilterCondition, _
                              ByVal commandName As String, _
                              ByVal parentParameterName As String, _
                              ByVal addedParameterName As String, _
                              ByVal removedParameterName As String, _
                              ByVal guidId As String)
        MyBase.new(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Overloaded Methods"

    Public Overloads Sub Add(ByVal value As CultureEntity)
        ' These typed overloads check the element type at compile time. The upcast binds the call
        ' to the base member that takes a GenericEntity.
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As CultureEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As CultureEntity) As Integer
        Return MyBase.IndexOf(CType(value, GenericEntity))
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As CultureEntity)
        MyBase.Insert(index, CType(value, GenericEntity))
    End Sub

    Public Overloads Sub Remove(ByVal value As CultureEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal array As CultureEntity(), _
                                    ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

#End Region

#Region " Methods "

    Public Function [Select](ByVal filter As Common.FilterCondition) As CultureEntityCollection
        Dim compFilter As Common.FilterCondition = CreateCompositeFilter(filter)
        ' The returned collection combines the caller's filter with the current condition through
        ' CreateCompositeFilter. It passes on Parent, Properties, the command and parameter names
        ' and Id unchanged.
        [Select] = New CultureEntityCollection(Parent, Properties, compFilter, _
                                              CommandName, ParentParameterName, _
                                              AddedParameterName, RemovedParameterName, _
                                              Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Each CultureEntity is built from its id alone; nothing from this collection is handed to
        ' it.
        Return New CultureEntity(id)
    End Function

#End Region

End Class
