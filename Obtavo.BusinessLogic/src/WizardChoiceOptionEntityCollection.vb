' Wraps the untyped GenericEntityCollection as a collection of WizardChoiceOptionEntity. Storage,
' loading and filtering stay in MyBase. The typed members here only cast or forward to it.
' ManagerType, EntityTypeId and CreateTypedManager tell the base which entity class and database
' type id it serves, and how to build one entity from an id. Select makes a narrower collection
' that reuses this one's parent, properties, command and parameter names and Id, so a filtered
' view stays bound to the same source.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class WizardChoiceOptionEntityCollection
    Inherits GenericEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As WizardChoiceOptionEntity
        Get
            ' CType throws InvalidCastException if the base holds an element of another type.
            ' Because the property Shadows the base one, code holding a GenericEntityCollection
            ' reference still gets the base Item, which is not typed.
            Return CType(MyBase.Item(index), WizardChoiceOptionEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(WizardChoiceOptionEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WizardChoiceOptionEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' Every argument is Nothing, so the collection has no parent manager, no command or
        ' parameter names and no guid id.
        MyClass.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal newProperties As CommonDataSet, _
        ByVal condition As FilterCondition, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Methods "

    Public Sub Add(ByVal value As WizardChoiceOptionEntity)
        MyBase.Add(value)
    End Sub

    Public Function Contains(ByVal value As WizardChoiceOptionEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As WizardChoiceOptionEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As WizardChoiceOptionEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Sub Remove(ByVal value As WizardChoiceOptionEntity)
        MyBase.Remove(value)
    End Sub

    Public Sub CopyTo(ByVal array As WizardChoiceOptionEntity(), ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Shadows Function [Select](ByVal filter As FilterCondition) As WizardChoiceOptionEntityCollection
        ' The caller's filter goes through CreateCompositeFilter instead of being used as given.
        ' What comes back becomes the condition of the new collection, which shares this one's
        ' Properties.
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)
        Return New WizardChoiceOptionEntityCollection( _
            Parent, _
            Properties, _
            compositeFilter, _
            CommandName, _
            ParentParameterName, _
            AddedParameterName, _
            RemovedParameterName, _
            Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Builds the entity from its id alone; nothing else about the entity is set here.
        Return New WizardChoiceOptionEntity(id)
    End Function

#End Region

End Class
