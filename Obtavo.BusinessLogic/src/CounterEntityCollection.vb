' Presents a GenericEntityCollection as a list of CounterEntity. Each typed member casts or
' forwards to the base member of the same name. ManagerType, EntityTypeId and CreateTypedManager
' supply the base with the entity class, its type id and a way to build one from an id. Select
' builds a new typed collection with the same parent, properties, command and parameter names and
' id, and a filter passed through CreateCompositeFilter.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class CounterEntityCollection

	Inherits GenericEntityCollection

#Region "Properties"

	''' <summary>
	''' Shadows hides every base Item by name, so through this type only the typed integer indexer
	''' is visible. CType throws InvalidCastException for an element that is not a CounterEntity.
	''' </summary>
	Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As CounterEntity
		Get
			Return CType(MyBase.Item(index), CounterEntity)
		End Get
	End Property

	Protected Overrides ReadOnly Property ManagerType() As System.Type
		Get
			Return GetType(CounterEntity)
		End Get
	End Property

    Protected Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CounterEntity
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Eight Nothing arguments can only match the eight-parameter constructor.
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

	''' <summary>
	''' Overloads adds these typed methods beside the base ones rather than hiding them, so base
	''' overloads stay callable through this type.
	''' </summary>
	Public Overloads Sub Add(ByVal value As CounterEntity)
		MyBase.Add(value)
	End Sub

	Public Overloads Function Contains(ByVal value As CounterEntity) As Boolean
		Return MyBase.Contains(value)
	End Function

	Public Overloads Function IndexOf(ByVal value As CounterEntity) As Integer
		Return MyBase.IndexOf(value)
	End Function

	Public Overloads Sub Insert(ByVal index As Integer, ByVal value As CounterEntity)
		MyBase.Insert(index, value)
	End Sub

	Public Overloads Sub Remove(ByVal value As CounterEntity)
		MyBase.Remove(value)
	End Sub

	Public Shadows Sub CopyTo(ByVal array() As CounterEntity, ByVal index As Integer)
		MyBase.CopyTo(array, index)
	End Sub

	''' <summary>
	''' Shadows makes Select return a CounterEntityCollection; everything but the condition comes
	''' from this collection.
	''' </summary>
	Public Shadows Function [Select](ByVal filter As FilterCondition) As CounterEntityCollection
		Dim compCon As FilterCondition = CreateCompositeFilter(filter)
		Return New CounterEntityCollection( _
				Parent, Properties, compCon, CommandName, ParentParameterName, _
				AddedParameterName, RemovedParameterName, Id)
    End Function

    ''' <summary>
    ''' The entity is built from the id alone.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New CounterEntity(id)
    End Function

#End Region
End Class
