' Presents a GenericEntityCollection as a list of AddressEntity, with each typed member casting
' the base result or forwarding to the base member of the same name. ManagerType, EntityTypeId and
' CreateTypedManager supply the base with the entity class, its type id and a factory from an id,
' and these must agree on AddressEntity. Select produces a further typed collection that keeps
' this one's parent, properties, command and parameter names and id but takes a filter built by
' CreateCompositeFilter.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class AddressEntityCollection

    Inherits GenericEntityCollection

#Region "Properties"

    Default Public ReadOnly Property Item(ByVal index As Integer) As AddressEntity
        Get
            ' CType throws InvalidCastException if the element at this index is not an
            ' AddressEntity or a subclass of it.
            Return CType(MyBase.Item(index), AddressEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(AddressEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.AddressEntity
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The eight Nothing arguments select the eight-parameter constructor, which takes properties
    ''' and a condition, and pass Nothing for all of them.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                   Nothing, Nothing)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                        ByVal commandName As String, _
                        ByVal parentParameterName As String, _
                        ByVal addedParameterName As String, _
                        ByVal removedParameterName As String, _
                        ByVal guidId As String)
        MyBase.New(parent, commandName, _
                   parentParameterName, addedParameterName, _
                   removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, _
                    ByVal newProperties As CommonDataSet, _
                    ByVal condition As FilterCondition, _
                    ByVal commandName As String, _
                    ByVal parentParameterName As String, _
                    ByVal addedParameterName As String, _
                    ByVal removedParameterName As String, _
                    ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, commandName, _
                   parentParameterName, addedParameterName, _
                   removedParameterName, guidId)
    End Sub

#Region "Methods"

    Public Sub Add(ByVal value As AddressEntity)
        MyBase.Add(value)
    End Sub

    Public Function Contains(ByVal value As AddressEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As AddressEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As AddressEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As AddressEntity)
        MyBase.Remove(value)
    End Sub

    ''' <summary>
    ''' Shadows hides the base CopyTo so callers pass a typed AddressEntity array; the array and
    ''' start index reach the base unchanged.
    ''' </summary>
    Public Shadows Sub CopyTo(ByVal array() As AddressEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    ''' <summary>
    ''' Returns a new typed collection rather than filtering this one; only the condition differs
    ''' from this collection's arguments.
    ''' </summary>
    Public Shadows Function [Select](ByVal filter As FilterCondition) As AddressEntityCollection
        Dim compCon As FilterCondition = CreateCompositeFilter(filter)
        Return New AddressEntityCollection( _
            Parent, Properties, compCon, CommandName, ParentParameterName, _
            AddedParameterName, RemovedParameterName, Id)
    End Function

    ''' <summary>
    ''' Builds an AddressEntity from the id alone.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New AddressEntity(id)
    End Function

#End Region
End Class
