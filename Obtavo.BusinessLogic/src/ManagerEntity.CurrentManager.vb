' Keeps a shared, lazily loaded list of all managers and a shared current manager taken from it.
' Managers checks the collection cache and runs the manager load procedure only when nothing
' usable is cached, then stores the result back. CurrentManager keeps the first entry of that list
' in a shared field. ResetManager and ManagerEntity's own load hooks clear that field, so the next
' read picks the first manager again.
Option Strict On
Option Explicit On
Imports Obtavo.Common
Imports Obtavo.DataAccess

Partial Public Class ManagerEntity

    Private Shared _CurrentManager As ManagerEntity

    ''' <summary>
    ''' Provides a reference on the current warehouse manager.
    ''' </summary>
    Public Shared ReadOnly Property CurrentManager() As ManagerEntity
        Get
            Dim objManager As ManagerEntity
            Dim colManagers As ManagerEntityCollection

            objManager = _CurrentManager
            ' When Managers is empty, objManager stays Nothing and so does the field, so every
            ' later read retries. With three managers, item 0 is cached and returned until a
            ' reset.
            If IsNull(_CurrentManager) Then
                colManagers = Managers
                If colManagers.Count > 0 Then
                    objManager = colManagers.Item(0)
                End If

                _CurrentManager = objManager
            End If

            Return objManager
        End Get

    End Property

    ''' <summary>
    ''' Provides a reference to a collection of managers.
    ''' </summary>
    Public Shared ReadOnly Property Managers() As ManagerEntityCollection
        Get
            Dim objCommand As GenericDBManager
            Dim objData As CommonDataSet
            Dim colManagers As ManagerEntityCollection
            Dim strGroupids As String
            Dim strCollectionName As String

            strCollectionName = GetCollectionName(PROPERTIES_COLLECTION_Managers)
            colManagers = CType(GetEntityCollection(strCollectionName, Nothing), ManagerEntityCollection)
            If IsEmpty(colManagers) Then

                objCommand = GenericDBManager.CreateDBManager()
                objCommand.CreateCommand("stp_WarehouseManagers_LoadById")
                objData = objCommand.ExecuteDataSet()
                strGroupIds = objCommand.RetrieveGroupGuids(0)

                ' No owner, set procedure or parameter names are supplied here; only the data and
                ' the group ids read from the command are given.
                colManagers = New ManagerEntityCollection(Nothing, objData, Nothing, Nothing, Nothing, Nothing, Nothing, strGroupids)
                SetEntityCollection(strCollectionName, colManagers, Nothing)
            End If

            Return colManagers
        End Get
    End Property

    Public Shared Sub ResetManager()
        _CurrentManager = Nothing
    End Sub
End Class
