' Wraps one module record, loaded with "stp_Modules_LoadById" and saved with "stp_Modules_Set",
' and exposes its values as typed properties over a property store keyed by the PROPERTIES_ENTITY_
' constants. Child modules are read on first access to Modules and cached under a collection name.
' After an update, PostUpdateInternal writes that cached collection back, and
' FillLockListforUpdateInternal locks it together with the entity. The shared GetModules overloads
' build top-level module lists for a user or a role within one scope. IsInModules checks a module
' name against one of the current user's three module lists.
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess

Public Class ModuleEntity
    Inherits GenericEntity

#Region " Properties "

    Public Const PROPERTIES_ENTITY_IconIndex As String = "IconIndex"
    ''' <summary>
    ''' The key is "ScopeId", not "Scope", so it matches the column name and the parameter name that
    ''' GetModules sends.
    ''' </summary>
    Public Const PROPERTIES_ENTITY_Scope As String = "ScopeId"
    Public Const PROPERTIES_ENTITY_StartPane As String = "StartPane"
    Public Const PROPERTIES_ENTITY_LoadArgs As String = "LoadArgs"
    Public Const PROPERTIES_ENTITY_EditMode As String = "EditMode"
    Public Const PROPERTIES_ENTITY_Sequence As String = "Sequence"
    Public Const PROPERTIES_ENTITY_ParentModuleId As String = "ParentModuleId"

    Protected Const PROPERTIES_COLLECTION_Modules As String = "ModuleEntity.Modules"

#End Region

#Region " Constants "

    ''' <summary>
    ''' These are the only moduleList values that IsInModules recognises; any other string makes it
    ''' return False.
    ''' </summary>
    Public Const MODULES_OwnerModules As String = "OwnerModules"
    Public Const MODULES_AdminModules As String = "AdminModules"
    Public Const MODULES_GlobalModules As String = "GlobalModules"

    Public Const MODULE_OrderManagement As String = "Order Management"
    Public Const MODULE_CRM As String = "CRM"
    Public Const MODULE_Administration As String = "Administration"
    Public Const MODULE_BusinessManagement As String = "Business Management"
    Public Const MODULE_InventoryManagement As String = "Inventory Management"
    Public Const MODULE_Reports As String = "Reports"
    Public Const MODULES_Financial As String = "Financial Management"
    Public Const MODULES_Pos As String = "Point of Sale (POS)"
    Public Const MODULES_Count As String = "Counter Management"

#End Region

#Region " Nested classes/structures/enumerations "

    ''' <summary>
    ''' The primary members are numbered from 1 (GlobalScope = 1, OwnerScope = 2, AdminScope = 3,
    ''' None = 4), so the aliases below are equal to them and store the same ScopeId.
    ''' </summary>
    Public Enum ModuleScope
        GlobalScope = 1
        OwnerScope
        AdminScope
        None
        ' Other names the panes use for the same scopes.
        General = GlobalScope
        Account = OwnerScope
        Operational = OwnerScope
        Administration = AdminScope
        Administrative = AdminScope
    End Enum

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Any stored value above zero counts as edit mode, so 0 and negative values both read as
    ''' False.
    ''' </summary>
    Public ReadOnly Property EditMode() As Boolean
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_EditMode)) > 0
        End Get
    End Property

    Public ReadOnly Property Modules() As ModuleEntityCollection
        Get
            ' The children load lazily. The first read runs the query, and later reads return the
            ' cached collection until IsEmpty reports it as empty again.
            Dim cname As String = GetCollectionName(PROPERTIES_COLLECTION_Modules)
            Dim col As GenericEntityCollection = GetCollection(cname)
            If IsEmpty(col) Then
                With Database
                    .CreateCommand("stp_Modules_GetModules")
                    .AddParameter("ModuleId", Me.Id)
                    ' Read again for each module read (the navigator's tree, built again after the business manager's
                    ' save, which gives Manager Maintenance its load arguments), not served from an earlier answer.
                    Dim ds As CommonDataSet = .ExecuteDataSet(GenericDBManager.ExecuteState.Refresh)
                    ' Only rows whose ParentModuleId equals this module's Id are kept, so the
                    ' collection holds direct children only.
                    Dim filterCondition As New FilterCondition(PROPERTIES_ENTITY_ParentModuleId, FilterCondition.EqualityCondition.EqualsCondition, Me.Id)
                    Dim groupGuids As String = .RetrieveGroupGuids(0)
                    ' Changes to this collection are saved through "stp_Entities_SetModules",
                    ' keyed by "EntityId", with the "AddIds" and "DeleteIds" lists.
                    col = New ModuleEntityCollection(Me, ds, filterCondition, "stp_Entities_SetModules", "EntityId", "AddIds", "DeleteIds", groupGuids)
                    SetCollection(cname, col)
                End With
            End If
            Return CType(col, ModuleEntityCollection)
        End Get
    End Property

    Public Property IconIndex() As Integer
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_IconIndex))
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_IconIndex, Value)
        End Set
    End Property

    Public Property Scope() As ModuleScope
        Get
            ' Reading back gives the shared integer, so a module set to Account reads as 2, which
            ' also equals OwnerScope.
            Return CType(AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Scope)), ModuleScope)
        End Get
        Set(ByVal Value As ModuleScope)
            SetPropertyValue(PROPERTIES_ENTITY_Scope, Value)
        End Set
    End Property

    Public Property StartPane() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_StartPane))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_StartPane, Value)
        End Set
    End Property

    Public Property LoadArgs() As String()
        Get
            ' The arguments are stored as one comma-separated string. For example,
            ' "12,{NULL},Edit" reads back as {"12", Nothing, "Edit"}.
            Dim args As String = AsString(GetPropertyValue(PROPERTIES_ENTITY_LoadArgs))
            ' Split breaks on every comma, so an argument that contains a comma reads back as
            ' several elements. Empty text yields one empty element, not an empty array.
            Dim argsArray() As String = args.Split(","c)
            For i As Integer = 0 To argsArray.Length - 1
                ' Only an exact, case-sensitive "{NULL}" token becomes Nothing.
                If String.Compare(argsArray(i), "{NULL}") = 0 Then
                    argsArray(i) = Nothing
                End If
            Next
            Return argsArray
        End Get
        Set(ByVal Value As String())
            ' String.Join writes Nothing elements as empty text, not "{NULL}", so they read back
            ' as "" rather than Nothing.
            SetPropertyValue(PROPERTIES_ENTITY_LoadArgs, String.Join(",", Value))
        End Set
    End Property

    Public Overrides Property Sequence() As Object
        Get
            ' A missing sequence reads as 0.
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Sequence), 0)
        End Get
        Set(ByVal Value As Object)
            Dim intValue As Object = Value
            ' An empty value is stored unchanged, so a cleared sequence stays empty. Anything else
            ' is converted to an integer, so "5" is stored as 5.
            If Not IsEmpty(intValue) Then intValue = AsInteger(Value)
            SetPropertyValue(PROPERTIES_ENTITY_Sequence, intValue)
        End Set
    End Property

#End Region

#Region " Base Class Overriding "

#Region " Properties / Methods "

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ModuleEntity
        End Get
    End Property

    ''' <summary>
    ''' This command name and the update command name below are the stored procedures the base class
    ''' uses to load and save this entity.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Modules_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Modules_Set"
        End Get
    End Property

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' No loading beyond the base class is needed, so initialization always succeeds.
        Return True
    End Function

    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim excludeList As ArrayList = MyBase.GetParametersExcludeList()
        ' These keys come back from the module queries but are not sent to "stp_Modules_Set", so a
        ' module's parent is never changed through that command.
        Dim stringArray() As String = {"UserId", PROPERTIES_ENTITY_ParentModuleId, "RoleId", "SourceEntityId"}
        excludeList.AddRange(stringArray)
        Return excludeList
    End Function

    Protected Overrides Function PostUpdateInternal() As Boolean
        ' The child collection is saved only after the entity's own update has succeeded.
        UpdateCollection(PROPERTIES_COLLECTION_Modules)

        Return True
    End Function
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        ' The entity and its cached child collection are locked together, so the record and its
        ' child links are protected during the same update.
        AddLockedDatum(lda, Me)
        Dim col As GenericCollection = GetCollection(PROPERTIES_COLLECTION_Modules)
        AddLockedGroupsDatum(lda, CType(col, GenericEntityCollection))
        Return lda
    End Function

#End Region

#End Region

#Region " General Methods "

    ''' <summary>
    ''' This overload connects with the given user's own credentials, not the current user's.
    ''' </summary>
    Public Shared Function GetModules(ByVal user As UserEntity, ByVal scope As ModuleScope) As ModuleEntityCollection
        With GenericDBManager.CreateDBManager(user.Name, user.Password)
            .CreateCommand("stp_Users_GetModules")
            .AddParameter("UserId", user.Id)
            .AddParameter(ModuleEntity.PROPERTIES_ENTITY_Scope, scope)
            Dim ds As CommonDataSet = .ExecuteDataSet()
            ' The two filters combine to keep rows in the requested scope whose ParentModuleId is
            ' null, giving the top-level modules only.
            Dim filterCondition As FilterCondition = New FilterCondition( _
                ModuleEntity.PROPERTIES_ENTITY_Scope, FilterCondition.EqualityCondition.EqualsCondition, AsInteger(scope))
            filterCondition = filterCondition.Append(New FilterCondition( _
                ModuleEntity.PROPERTIES_ENTITY_ParentModuleId, FilterCondition.EqualityCondition.IsNullCondition, "NULL"))
            Dim groupGuids As String = .RetrieveGroupGuids(0)
            Return New ModuleEntityCollection(user, ds, filterCondition, "stp_Entities_SetModules", "EntityId", "AddIds", "DeleteIds", groupGuids)
        End With
    End Function

    ''' <summary>
    ''' The connection uses the current user's credentials. Edits are saved through
    ''' "stp_Roles_SetModules", keyed by "RoleId" rather than "EntityId".
    ''' </summary>
    Public Shared Function GetModules(ByVal role As RoleEntity, ByVal scope As ModuleScope) As ModuleEntityCollection
        Dim user As UserEntity = UserEntity.CurrentUser
        With GenericDBManager.CreateDBManager(user.Name, user.Password)
            .CreateCommand("stp_Roles_GetModules")
            .AddParameter("RoleId", role.Id)
            .AddParameter(ModuleEntity.PROPERTIES_ENTITY_Scope, scope)
            Dim ds As CommonDataSet = .ExecuteDataSet()
            Dim filterCondition As FilterCondition = New FilterCondition( _
                ModuleEntity.PROPERTIES_ENTITY_Scope, FilterCondition.EqualityCondition.EqualsCondition, AsInteger(scope))
            filterCondition = filterCondition.Append(New FilterCondition( _
                ModuleEntity.PROPERTIES_ENTITY_ParentModuleId, FilterCondition.EqualityCondition.IsNullCondition, "NULL"))
            Dim groupGuids As String = .RetrieveGroupGuids(0)
            Return New ModuleEntityCollection(role, ds, filterCondition, "stp_Roles_SetModules", "RoleId", "AddIds", "DeleteIds", groupGuids)
        End With
    End Function

    Public Shared Function IsInModules(ByVal moduleName As String, ByVal moduleList As String) As Boolean
        Dim result As Boolean = False
        Dim user As UserEntity = UserEntity.CurrentUser
        Dim modules As ModuleEntityCollection = Nothing
        ' The list is chosen by its exact constant name. With no match, modules stays Nothing and
        ' the result is False.
        Select Case moduleList
            Case MODULES_OwnerModules
                modules = user.OwnerModules
            Case MODULES_GlobalModules
                modules = user.GlobalModules
            Case MODULES_AdminModules
                modules = user.AdminModules
        End Select
        If Not modules Is Nothing Then result = modules.Contains(moduleName)
        Return result
    End Function

#End Region

End Class
