Imports Obtavo.Common
Imports Obtavo.DataAccess

Imports System.ComponentModel
Imports System.Threading
Imports System
Imports System.Collections
Imports System.Data
Imports System.Globalization
''' --- SkipSection_Note ---
'''    <summary>
'''    AbstractManager is responsible for providing common operations for all the Manager classes. This
'''    includes loading, basic modifications, etc.
'''    </summary>
''' --- EndSection_Note ---
'''
Partial Public MustInherit Class DataAwareManager
  Inherits GenericManager
  Implements IEditableObject, IBindableNode

#Region "Enums and Constants"

  ''' <summary>
  ''' The constructor only ever requests NewLoaded or CompletelyLoaded. LogicallyLoaded makes Load
  ''' keep the current id and makes Update skip the database write.
  ''' </summary>
  Public Enum LoadState As Integer
    NewLoaded = -1
    OnlyIdLoaded = 0
    CompletelyLoaded = 1
    LogicallyLoaded = 2
    ' Other names the panes use: a read from the database, and a placeholder with id -1.
    Load = CompletelyLoaded
    Reload = CompletelyLoaded
    All = NewLoaded
    Empty = NewLoaded
    Full = NewLoaded
    Loaded = NewLoaded
    NewItem = NewLoaded
  End Enum

  ' Another name the panes give LoadState.
  Public Enum ObjectState As Integer
    Logical = LoadState.LogicallyLoaded
  End Enum

  ''' <summary>
  ''' Balance filter of the inventory reports, sent as their Balance parameter with the values of
  ''' OwnerEntity.InventoryBalance.
  ''' </summary>
  Public Enum BalanceStatus As Integer
    [New] = OwnerEntity.InventoryBalance.None
    Zero = OwnerEntity.InventoryBalance.ZeroBalanced
    NegativeAndPositive = OwnerEntity.InventoryBalance.Balanced
    All = OwnerEntity.InventoryBalance.WithHistory
  End Enum

  Public Enum Source As Integer
    None = 0
    Predefined = 1
    Other = 2
    UserDefined = 3
  End Enum

#End Region

#Region "Member Variables"

  Protected Friend Const NULL_Manager As Integer = 0

  Private _Database As GenericDBManager
  ''' <summary>
  ''' Shared by every manager type. See NextNewId.
  ''' </summary>
  Private Shared _NextNewId As Integer
  Private _IsModified As Boolean
  ''' <summary>
  ''' Holds OnlyIdLoaded (0), not NewLoaded, until Load calls SetState. If Load fails during
  ''' construction it stays there, so IsNew is False.
  ''' </summary>
  Private _LoadState As LoadState
  Private _IsUpdating As Boolean
  Private _Description As String
  Private _Flags As Hashtable     ' Hashtable that contains generic values set in a given session cycle of the Manager.
  Private _Id As Integer
  Private _IsBeingEdited As Boolean
  Private _Name As String
  Private _Sequence As Object
  Private _IsBeingConstructed As Boolean
#End Region

#Region "Events"
  ''' <summary>
  ''' Remove is True when CancelEdit runs on a new manager and False when it comes from EndEdit.
  ''' </summary>
  Public Event CancelAddNew(ByVal sender As Object, ByVal Remove As Boolean)
#End Region

#Region "Public Properties"
  Protected MustOverride ReadOnly Property CommonLoadCommandName() As String
  Protected MustOverride ReadOnly Property CommonUpdateCommandName() As String
#End Region

#Region "Public Methods"
  Protected MustOverride Function InitializeInternal(ByVal id As Integer) As Boolean
#End Region

#Region "Public Properties"
  Public Overridable ReadOnly Property Id() As Integer Implements IBindableNode.Id
    Get
      Return _Id
    End Get
  End Property

  Public Overridable Property Name() As String Implements IBindableNode.Name
    Get
      Return _Name
    End Get
    Set(ByVal value As String)
      _Name = value
    End Set
  End Property

  Public Overridable Property Description() As String
    Get
      Return _Description
    End Get
    Set(ByVal value As String)
      _Description = value
    End Set
  End Property

  Private _Parent As GenericCollection
  Public ReadOnly Property Parent() As GenericCollection
    Get
      Return _Parent
    End Get
  End Property

  ''' --- SkipSection_Note ---
  '''   <Summary>
  '''   Method indicating if the current object is modified (e.g. most of the properties changed) or new (partially loaded).
  '''   </Summary>
  ''' --- EndSection_Note ---
  '''
  Public Overridable ReadOnly Property State() As LoadState
    Get
      Return _LoadState
    End Get
  End Property

  ''' --- SkipSection_Note ---
  '''    <Summary>
  '''    Method indicating if the current object is loaded (e.g. Not NewLoaded).
  '''    </Summary>
  ''' --- EndSection_Note ---
  '''
  Public Overridable ReadOnly Property IsLoaded() As Boolean
    Get
      ' Every state except NewLoaded counts as loaded, including OnlyIdLoaded and
      ' LogicallyLoaded.
      Return Not State = LoadState.NewLoaded
    End Get
  End Property

  Public Overridable ReadOnly Property IsModified() As Boolean
    Get
      Return _IsModified
    End Get
  End Property

  Public ReadOnly Property IsUpdating() As Boolean
    Get
      Return _IsUpdating
    End Get
  End Property

  Public Overridable ReadOnly Property IsDeletable() As Boolean
    Get
      ' Deletion is off by default. A subclass must return True here before Delete does
      ' anything.
      Return False
    End Get
  End Property
  ''' ------
  ''' <Summary>
  ''' A utility for checking whether a manager has been loaded, or if it is a new Manager 
  ''' </Summary>
  ''' ------
  Public ReadOnly Property IsNew() As Boolean
    Get
      Return (Me.State = LoadState.NewLoaded)
    End Get
  End Property

  ''' ------
  ''' <Summary>
  ''' A utility for checking whether a manager has been logically loaded Manager 
  ''' </Summary>
  ''' ------
  Public ReadOnly Property IsLogicallyLoaded() As Boolean
    Get
      Return (Me.State = LoadState.LogicallyLoaded)
    End Get
  End Property


  ''' --- SkipSection_Note ---
  '''    <Summary>
  '''    Method indicating if the current object is being constructed.
  '''    </Summary>
  ''' --- EndSection_Note ---
  '''
  Protected Friend ReadOnly Property IsBeingConstructed() As Boolean
    Get
      Return _IsBeingConstructed
    End Get
  End Property

  Public ReadOnly Property ObjectType() As Type Implements IBindableNode.ObjectType
    Get
      Return Me.GetType
    End Get
  End Property

  Public ReadOnly Property ObjectTypeName() As String Implements IBindableNode.ObjectTypeName
    Get
      ' The namespace is fixed text, so the result is correct only for classes declared in
      ' Obtavo.BusinessLogic.
      Return "Obtavo.BusinessLogic." + ObjectType.Name
    End Get
  End Property

#End Region

#Region "Protected Properties"

  ''' ------
  ''' This should most likely be deprecated. We cannot have data access code
  ''' anywhere but inside the data access tier. We can use DataTable, etc,
  ''' but not direct db access
  ''' ------
  Protected ReadOnly Property Database() As Obtavo.DataAccess.GenericDBManager
    Get
      Dim db As GenericDBManager = _Database

      ' Creates a new database manager in a call is made in a different thread or if the previous database
      ' manager was set to nothing. A new thread happens when the BackgroundWorker calls its RunWorkerCompleted
      ' event after a database manager is invoked in the DoWork event. This is caused when the thread-specific database
      ' manager used in the DoWork event is set to Nothing.
      If Thread.CurrentThread.IsThreadPoolThread OrElse _Database Is Nothing Then
        db = GenericDBManager.CreateDBManager()
      End If

      ' Only a non-pool thread caches the manager. A pool thread gets a fresh one on every
      ' access and never replaces the cached one.
      If Thread.CurrentThread.IsThreadPoolThread = False Then _Database = db

      Return db
    End Get
  End Property
#End Region

  ''' --- SkipSection_Note ---
  '''    <Summary>
  '''    Internal Hashtable that contains the Parameters (for loading manertions) of the Manager.
  '''    </Summary>
  ''' <remarks>
  ''' In the future, the Flags hashtable might not necessarily be used in operations performed
  ''' on an Manager explicitly by the user. Instead it is used to store  temporary information that 
  ''' is used in the algorithms to determine the correct flow of the execution of the machine.
  ''' </remarks>
  ''' --- EndSection_Note ---
  '''
  Protected Friend ReadOnly Property Flags() As Hashtable
    Get
      ' Created on first access. ResetFlags and Initialize drop the table, and the next access
      ' starts an empty one.
      Dim tempFlags As Hashtable = _Flags
      If tempFlags Is Nothing Then
        tempFlags = New Hashtable
        _Flags = tempFlags
      End If
      Return tempFlags
    End Get
  End Property


  Protected Shared ReadOnly Property AppConfig() As GenericSettingsManager
    Get
      Return Obtavo.Common.Basic.AppConfig
    End Get
  End Property
  Protected Shared ReadOnly Property RegConfig() As RegistrySettingsManager
    Get
      Return Obtavo.Common.Basic.RegConfig
    End Get
  End Property
  Protected Shared ReadOnly Property PermissionsConfig() As GenericSettingsManager
    Get
      Return Obtavo.Common.Basic.PermissionsConfig
    End Get
  End Property

#Region "Private Properties"

  Protected Overridable ReadOnly Property CommonDeleteCommandName() As String
    Get
      Return String.Empty
    End Get
  End Property

  Protected Overridable ReadOnly Property CommonCanDeleteCommandName() As String
    Get
      Return String.Empty
    End Get
  End Property
#End Region

#Region "Public Properties"

  Public ReadOnly Property UpdateId() As Integer
    Get
      Dim retVal As Integer = Me.Id
      ' Temporary ids are 0 or negative and all map to -1. For example, -3 becomes -1 while 15
      ' stays 15.
      If retVal <= 0 Then retVal = -1
      Return retVal
    End Get
  End Property
#End Region

  ''' --- SkipSection_Note ---
  '''    <summary>
  '''    Constructor that initializes this Manager object foranting a new Manager.
  '''    </summary>
  ''' --- EndSection_Note ---
  '''
  Protected Sub New()

    ' Passing NULL_Manager sends construction down the branch that draws a temporary id.
    MyClass.New(NULL_Manager)

  End Sub

  ''' --- SkipSection_Note ---
  '''   <Summary>
  '''   Constructor that initializes this Manager object with the specified Manager Id.
  '''   </Summary>
  '''   <param name="id">If Id is not the NULL_Manager the id is forced into a standard format.
  '''   If the Manager does not exist a NULL_Manager record is added to the Manager table and
  '''   that id is used for the loading.
  '''   </param>
  ''' --- EndSection_Note ---
  '''
  Protected Sub New(ByVal id As Integer)
    ' Set the internal field to prevent property mutator method logic from triggering.
    Me._IsBeingConstructed = True

    If id = NULL_Manager Then
      ' Each new manager gets a distinct negative id, e.g. -1, -2, -3 in creation order, so
      ' unsaved managers never collide with positive database ids.
      id = NextNewId
    Else
      id = id 'analysis:disable once SuperfluousAssignment
    End If
    ' Set before Initialize and Load, which both receive the same id.
    _Id = id

    ' Zero out all the ManagerDef values
    Initialize(id)

    ' We do not know if this manager was not already fully loaded. We call Load method in the "new manager mode"
    ' to indicate that we just want to reserve the space in teh database for this manager and its ID.

    Dim requestedState As LoadState = LoadState.NewLoaded
    ' Only a positive id leads to a database read. A temporary or explicitly negative id loads
    ' as NewLoaded.
    If _Id > 0 Then requestedState = LoadState.CompletelyLoaded
    ' Runs while IsBeingConstructed is True, which is what lets Load call DefineInitialValues
    ' for a new manager.
    Load(_Id, requestedState)

    Me._IsBeingConstructed = False
  End Sub

  ''' --- SkipSection_Note ---
  '''   <Summary>
  '''   Constructor that initializes this Manager object with the specified Manager Id.
  '''   </Summary>
  '''   <param name="id">If Id is not the NULL_Manager the id is forced into a standard format.
  '''   If the Manager does not exist a NULL_Manager record is added to the Manager table and
  '''   that id is used for the loading.
  '''   </param>
  ''' --- EndSection_Note ---
  '''
  Protected Sub New(ByVal id As Integer, ByVal name As String, ByVal description As String)
    ' This is the minimal initialization.
    Me.New()
    ' This must follow Me.New(), which assigns a temporary id and, through Initialize, clears
    ' name and description. Values set earlier would be lost. The given id is stored without any
    ' load.
    SetId(id)
    Me._Name = name
    Me._Description = description
  End Sub

  Public Overridable Function Load(ByVal name As String) As Boolean Implements IBindableNode.Load
    Dim db As GenericDBManager = Database
    db.CreateCommand(CommonLoadCommandName)
    db.AddParameter("Name", name)
    Return db.ExecuteDataSet.Tables(0).Rows.Count > 0
  End Function

  ''' Note: The only way to assign this Manager to the parent collections (in the
  ''' Parent collection) is the loading since the collection table may contain the Manager 
  ''' creation date and the used that have created the Manager. It is expected that the 
  ''' collections at startup and they will load the corresponding Manager instances at 
  ''' startup via the Manager classes.
  ''' ------
  ''' <Summary>
  ''' Loads this Manager class with the specified Manager Id, if forceDb this will force
  ''' the loading of the Manager from the database if true. This is the classes loading
  ''' methods which connects the Manager class and the database. Normally the manager class
  ''' will initially implement a Load method. This method will do 2 things:
  '''     Set the class variables to zero
  '''     Call this method passing the id and the dataArea value
  ''' </Summary>
  ''' <param name="id"> The Id of the Individual class to load.  </param>
  ''' <param name="requestedState"> The loading state that is applied to the initial loading of this Manager. </param>
  ''' <returns> Boolean True if load was successful, False otherwise </returns>
  ''' ------
  Public Function Load(ByVal id As Integer) As Boolean Implements IBindableNode.Load
    Return Load(id, False)
  End Function

  Public Function Load(ByVal id As Integer, ByVal forceDb As Boolean) As Boolean
    Return Load(id, LoadState.CompletelyLoaded, forceDb)
  End Function

  Public Function Load(ByVal id As Integer, ByVal requestedState As LoadState) As Boolean
    Return Load(id, requestedState, False)
  End Function

  Public Overridable Function Load(ByVal id As Integer, _
                                   ByVal requestedState As LoadState, _
                                   ByVal forceDb As Boolean) As Boolean

    Dim retVal As Boolean = False
    ' We set the ID only if we are not partially loading (requestedState) the Manager.
    If requestedState <> LoadState.LogicallyLoaded Then SetId(id)

    Dim alreadyLoaded As Boolean
    ' Only CompletelyLoaded touches the database. Every other state succeeds here and goes
    ' straight to LoadInternal.
    Select Case requestedState
      Case LoadState.CompletelyLoaded
        ' Check if the Manager was loaded before (check if any values from the general collection were retrieved.
        alreadyLoaded = GetIsAlreadyLoaded()
        ' Clears flags, name and description before any read. If this fails the read below still
        ' runs, but retVal stays False, so LoadInternal and SetState are skipped.
        retVal = InitializeForLoad(id)
        ' If it was and the initialization succeeded then skip the loading from the database.
        If Not retVal OrElse forceDb OrElse Not alreadyLoaded Then
          ' Get a new header and configure the database command for loading the Manager's properties.
          Dim db As GenericDBManager = Database
          db.CreateCommand(CommonLoadCommandName)
          db.AddParameter("Id", id)
          Dim execState As GenericDBManager.ExecuteState = GenericDBManager.ExecuteState.Read
          ' Refresh replaces Read when the caller forces the database.
          If forceDb Then execState = GenericDBManager.ExecuteState.Refresh
          Dim cds As CommonDataSet = db.ExecuteDataSet(execState)
          ProcessProperties(cds)
          ' Runs only after a database read. When the read is skipped, AcceptChanges is not
          ' called here.
          AcceptChanges(id)
        End If
      Case Else
        retVal = True
    End Select

    If retVal Then
      retVal = LoadInternal(id, requestedState, forceDb)
    End If

    If retVal Then
      ' The state changes only when every earlier step succeeded, and only counts as success if
      ' SetState returns the requested state.
      retVal = (SetState(requestedState) = requestedState)
    End If

    ' If any error occurred during loading, if the loaded Manager is a new Manager and that
    ' the creation of the Manager is being processed, create the initial Manager
    ' within the data.
    If Me.IsNew AndAlso Me.IsBeingConstructed Then
      ' Its result is not checked and does not affect the return value.
      DefineInitialValues()
    End If

    Return retVal

  End Function

  Protected Overridable Function LoadInternal(ByVal id As Integer, _
                                              ByVal requestedState As LoadState, _
                                              ByVal forceDb As Boolean) As Boolean
    Return True
  End Function

  ''' ------
  ''' <Summary>
  ''' This method is used to create an initial Manager in the database. It is especially
  ''' useful for the default login when multiple logins are allowed.
  ''' </Summary>
  ''' ------
  Protected Function DefineInitialValues() As Boolean

    Return DefineInitialValuesInternal()
  End Function

  ''' --- SkipSection_Note ---
  '''    <summary>
  '''    Virtual method that must be implemented by descendant classes to configure a specific manager
  '''    after being initialized.
  '''    </summary>
  ''' --- EndSection_Note ---
  '''
  Protected Overridable Function DefineInitialValuesInternal() As Boolean
    Return True
  End Function

  Public Overridable Function Update() As Boolean

    ' Public callers always pass True.
    Return Update(True)

  End Function

  Protected Friend Overridable Function Update(ByVal withGathering As Boolean) As Boolean

    ' Re-entrancy guard: a call made while an update is running returns True at once without
    ' writing.
    Dim retVal As Boolean = Me.IsUpdating

    If retVal = False Then
      Me.SetIsUpdating(True)
      Try

      ' A LogicallyLoaded manager is never written. It still gets AcceptChanges, and the method
      ' returns False.
      If Me.State <> DataAwareManager.LoadState.LogicallyLoaded Then
        Dim tID As Integer = Id
        Dim db As GenericDBManager = Me.Database
        db.CreateCommand(CommonUpdateCommandName)

        Me.UpdateAddParameters(db)

        ' The update procedure must return the record id as its scalar, and that id becomes this
        ' manager's Id. For example, a new manager with temporary id -2 receives its database id
        ' here.
        Dim result As Object = db.ExecuteScalar

        ' CType turns Nothing into 0, while a DBNull result throws InvalidCastException.
        tID = CType(result, Integer)

        Me.SetId(tID)

        retVal = True

      End If

      ' Runs with the id just assigned, so an override sees the saved id.
      Me.AcceptChanges(Me.Id)
      Finally
      Me.SetIsUpdating(False)
      End Try

    End If

    Return retVal
  End Function

  ''' --- SkipSection_Note ---
  '''    <summary>
  '''    Called as a part of the Update() command. Can be used to refresh specific properties stored in the database
  '''    </summary>
  ''' --- EndSection_Note ---
  '''
  Public Overridable Sub AcceptChanges(ByVal id As Integer)

  End Sub

  Public Function CheckUniqueness() As Boolean

    ' A subclass that returns False opts out of the check and gets True.
    If CheckUniquenessInternal() = False Then
      Return True
    End If

    Dim retVal As Boolean = False ' assume not unique
    Dim db = Database
    db.CreateCommand("stp_Entities_GetUniqueParams")
    db.AddParameter("ClassName", Me.GetType.Name)

    Dim cds As CommonDataSet = db.ExecuteDataSet(GenericDBManager.ExecuteState.Read)
    ' we assume the first retrieved table contains all the uniqueness info
    Dim dt As DataTable = cds.Tables(0)
    If dt.Rows.Count = 0 Then
      retVal = True
    Else
      ' The command comes from the first row only. Every row, including the first, adds one
      ' parameter to it.
      Dim sql As String = AsString(dt.Rows(0)("dbObject"))
      db.CreateCommand(sql)
      For Each row As DataRow In dt.Rows
        Dim paramName As String = AsString(row("ParamName"))
        Dim paramValue As Object = CheckUniquenessGetParameterValue(row, paramName)

        ' CurrentId always gets this manager's Id, whatever CheckUniquenessGetParameterValue
        ' returned for it.
        If paramName = "CurrentId" Then
          db.AddParameter("CurrentId", Me.Id)
        Else
          db.AddParameter(paramName, paramValue)
        End If
      Next row

      ' CType turns a Nothing scalar into 0.
      Dim result As Integer = CType(db.ExecuteScalar(), Integer)
      retVal = (result = 0)
    End If
    Return Not retVal
  End Function

  ''' ------
  ''' <Summary>
  ''' Overridden Object Equals method. Note that equality, (true) requires that 
  ''' both comparisons have the same class and the same class id. This routine may
  ''' be overridden if necessary.
  ''' </Summary>
  ''' <param name="obj">Object - comparison object </param>
  ''' <returns>Boolean | True if objects are equal, False otherwise </returns>
  ''' ------
  Public Overrides Function Equals(ByVal obj As Object) As Boolean

    Dim retVal As Boolean = False

    If Not obj Is Nothing Then
      Dim t1 As Type = Me.GetType()
      Dim t2 As Type = obj.GetType()
      ' Types must match exactly, so a subclass instance never equals a base instance with the
      ' same Id. Two unsaved managers are equal only if their temporary ids match. Once the
      ' types match, the cast cannot fail.
      retVal = (t1 Is t2 AndAlso Me.Id = CType(obj, DataAwareManager).Id)
    End If
    Return retVal

  End Function

  ''' ------
  ''' <Summary>
  ''' A utility method to determine if the given Manager is deletable
  ''' </Summary>
  ''' <returns>Boolean | True if deletable, False otherwise </returns>
  ''' ------
  Public Function CanDelete(ByVal ParamArray args() As Object) As Boolean

    Dim retVal As Boolean = False

    ' Three things must hold: the delete command name and the can-delete command name are both
    ' non-empty, and CanDeleteInternal returns True. By default CanDeleteInternal returns False.
    If Basic.IsEmpty(CommonDeleteCommandName) = False Then

      If CanDeleteInternal(args) Then
        If Basic.IsEmpty(CommonCanDeleteCommandName) = False Then

          ' The CommonCanDeleteCMommandName should produce a row containing a field called 
          ' DeleteConstraindId. When DeleteConstraingId is empty ( i.e. Empty not 0 or Nothing )
          ' then the Individual may be deleted. When DeleteConstraindId is non empty the Individual
          ' may not be deleted as it is currently being user. The CommonCanDeleteCommandName should
          ' return the actual DeleteConstraingId which is included in the Error.
          Dim db As GenericDBManager = Database
          db.CreateCommand(CommonCanDeleteCommandName)
          db.AddParameter("Id", Me.Id)
          Dim tDeleteConstraint As Object = db.ExecuteScalar
          ' Any scalar that Basic.IsEmpty accepts means nothing blocks the deletion. Any other
          ' value is the blocking constraint.
          If Basic.IsEmpty(tDeleteConstraint) Then
            retVal = True

          End If

        End If

      End If
    End If

    Return retVal
  End Function


  ''' ------
  ''' <summary>
  ''' This method is used to delete a Manager from the database.
  ''' </summary>
  ''' ------
  Public Overridable Function Delete(ByVal ParamArray args() As Object) As Boolean
    Dim retVal As Boolean = False
    ' Make sure that this method is overridden in case of creating a DataAwareManager descendant class.

    If IsDeletable Then

      ' The checks run in order: IsDeletable, CanDelete, then DeleteInternal. The delete command
      ' runs only after all three pass, so DeleteInternal can remove dependent rows first.
      If CanDelete(args) = True Then

        If DeleteInternal(args) Then
          Dim db As GenericDBManager = Database
          db.CreateCommand(CommonDeleteCommandName)
          db.AddParameter("Id", Me.Id)
          Dim tDeleteConstraint As Object = db.ExecuteScalar

          If tDeleteConstraint > 0 Then
            retVal = CBool(tDeleteConstraint)
          End If

        End If

      End If

    End If

    Return retVal
  End Function

  Public Overridable Property Sequence() As Object Implements IBindableNode.Sequence

    Get
      Return _Sequence

    End Get
    Set(ByVal Value As Object)
      _Sequence = Value
    End Set

  End Property

  Public Sub ResetFlags()
    ' The next Flags access creates an empty table.
    _Flags = Nothing
  End Sub

  Public Sub SetFlag(ByVal flagName As String, ByVal flagValue As Object)

    Dim tFlags As Hashtable = Me.Flags

    tFlags(flagName) = flagValue
  End Sub

  Public Function GetFlag(ByVal flagName As String) As Object

    Dim tFlags As Hashtable = Me.Flags

    Dim result As Object = Nothing
    ' A missing key gives Nothing, the same as a key stored with Nothing.
    If tFlags.ContainsKey(flagName) Then
      result = tFlags(flagName)
    End If

    Return result

  End Function

  Public Sub RemoveFlag(ByVal flagName As String)

    Dim tFlags As Hashtable = Me.Flags

    ' Removing a missing key does nothing.
    If tFlags.ContainsKey(flagName) Then
      tFlags.Remove(flagName)
    End If

  End Sub

#Region "Friend Properties"
#End Region

#Region "Friend Methods"
#End Region

#Region "Protected Methods"
  ''' --- SkipSection_Note ---
  '''    <summary>
  '''    This method is used in tandem with the IsInCollectionModified property instead of using Is[ChildClassName]CollectionModified
  '''    in IsModified function.
  '''    </summary>
  ''' --- EndSection_Note ---
  '''
  Friend Overridable Sub SetIsCollectionModified(ByVal Modified As Boolean)
    'Should be overridden by classes that have collections. This will set all collection modified properties to the 
    'specified value.
  End Sub

  Protected Overridable Sub SetId(ByVal id As Integer)
    _Id = id
  End Sub

  Protected Friend Overridable Function SetState(ByVal state As LoadState) As LoadState
    ' Returns the stored state so that Load can compare it with the requested state, including
    ' any adjustment made by an override.
    _LoadState = state

    Return _LoadState
  End Function

  ''' This method checks if this Manager has already been loaded from the database.
  ''' Use this method (implemented in additional classes) if the Manager object contains
  ''' a collection of Managerss that should be loaded only once from the database. In case
  ''' that the Manager might contain multiple collections in multiple gyeneric collection
  ''' objects the collections can be checks for the existense of the Managers and if 
  ''' so the Managers should not be added again to the collection.
  ''' ------
  ''' <summary>
  ''' This method (virtual) checks if this Manager has already been loaded from the database.
  ''' Use this method (implemented in additional classes) if the Manager object contains
  ''' a collection of Managerss that should be loaded only once from the database. In case
  ''' that the Manager might contain multiple collections in multiple gyeneric collection
  ''' objects the collections can be checks for the existense of the Managers and if 
  ''' so the Managers should not be added again to the collection.
  ''' </summary>
  ''' <returns>Boolean | True if Manager already loaded, False otherwise </returns>
  ''' ------
  Protected Overridable Function GetIsAlreadyLoaded() As Boolean

    ' Returning False by default makes every CompletelyLoaded Load read the database.
    Return False

  End Function

  ''' --- SkipSection_Note ---
  '''    <Summary>
  '''    This routine is called within the 'Load' method to handel the prepapation of the load method.
  '''    </Summary>
  ''' --- EndSection_Note ---
  '''
  Protected Overridable Function InitializeForLoad(ByVal id As Integer) As Boolean
    ' Overrides decide what Load clears before a read. The base resets all common fields.
    Return Initialize(id)

  End Function

  ''' --- SkipSection_Note ---
  '''    <Summary>
  '''    Set the Id then update all variables to their default state.
  '''    </Summary>
  ''' --- EndSection_Note ---
  '''
  Protected Function Initialize(ByVal id As Integer) As Boolean

    ' SetId runs before InitializeInternal, so the subclass reset already sees the new id.
    _Flags = Nothing
    SetId(id)
    _Name = Nothing
    _Description = Nothing
    Return InitializeInternal(id)

  End Function

  ''' --- SkipSection_Note ---
  '''    <Summary>
  '''    Set class variables to the values that are passed to this method at load time.
  '''    </Summary>
  ''' --- EndSection_Note ---
  '''
  Protected Sub ProcessProperties(ByVal newProperties As CommonDataSet)
    ProcessPropertiesInternal(newProperties)
  End Sub

  ''' ------
  '''<Summary>
  ''' ProcessProperties is an overloadable method that is responcible for
  ''' setting the member variables of the class to the values of the database
  ''' table. It is important that each call to this class is accompanied with
  ''' a call to  the class constructor. IE. the class constructor will at a 
  ''' minimum assign spaces in the database table for the class. It is usually 
  ''' advisible to set the class Id variable to NULL_MANAGER by calling the 
  ''' initialization method so that a  the class Id variable is set. preload
  ''' This method is usually overridden in the derived class.
  '''</Summary>
  ''' ------
  Protected Overridable Sub ProcessPropertiesInternal(ByVal newProperties As CommonDataSet)
    '' implemented only to those Managers that are filled by a single row
    '' from a table. It is up to each Manager to implement this as needed.

  End Sub

  Protected Overridable Function GetParametersExcludeList() As ArrayList
    Dim excludedList() As String = { _
        "EntityId", _
        "RetrievedTimeStamp", _
        "IsCacheModifiedElsewhere", _
        "IsLockedForUpdate", _
        "CreationTimeStamp", _
        "OwnerId", _
        "ManagerId", _
        "AccessedTimeStamp"}

    ' A new list is built on each call, so callers may modify it freely.
    Return New ArrayList(excludedList)

  End Function

  ''' ------
  ''' <Summary>
  ''' UpdateAddParameters is a Place Holder method for the inherited class. When the Update
  ''' method is called the proper functioning database manager and this class is passed to this
  ''' so that is completes the class specific Parameter designations. This method is typically called.
  ''' </Summary>
  ''' ------
  Protected Overridable Sub UpdateAddParameters(ByVal db As GenericDBManager)
    ' Fails before the subclass hook runs.
    If db Is Nothing Then Throw New ArgumentNullException("db")

    UpdateAddParametersInternal(db)
  End Sub

  Protected Function UpdateCollection(ByVal collection As GenericCollection) As Boolean

    Dim retVal As Boolean = False
    ' An empty or missing collection counts as successfully updated.
    If Basic.IsEmpty(collection) Then
      retVal = True
    Else
      retVal = collection.Update(False)
    End If

    Return retVal

  End Function

  Protected Function PreUpdate() As Boolean
    Return PreUpdateInternal()
  End Function
  Protected Overridable Function PreUpdateInternal() As Boolean

  End Function
  Protected Function PostUpdate() As Boolean
    Return PostUpdateInternal()
  End Function
  Protected Overridable Function PostUpdateInternal() As Boolean

  End Function

  '''     This method commonly gets the specific Manager properties that will be updated. Each 
  '''     Manager class must implement this method in order to specify the names
  '''     of the fields that should be passed to the stored procedures for udating
  '''     
  ''' ------
  ''' <Summary>
  ''' UpdateAddParameters is an overloadable method that will be called in the
  ''' Update method at the point at which the Sql is ready to be executed. This method
  ''' is usually overridden by the inheriting class.
  ''' </Summary>
  ''' ------
  Protected Overridable Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)

  End Sub

  ''' ------
  ''' <Summary>
  ''' A utility method used by the Jet (Derived class) to determine if a descendant
  ''' row causes the Uniqueness constraint to fail. It tests whether the row with 
  ''' the same name results in a unique response or not.
  ''' </Summary>
  ''' <returns> Boolean | True if table is Unique, False otherwise </returns>
  ''' ------
  Protected Overridable Function CheckUniquenessInternal() As Boolean
    Return True
  End Function

  ''' --- SkipSection_Note ---
  '''    <Summary>
  '''    This routine provide user the ability to override the parameter values retrieved from
  '''    the result of CheckUniqueness command call. User must implement the following:
  '''    If parameterName = "ParamName" Then
  '''       Return value
  '''    ElseIf parameterName  = ...
  '''    End If
  '''    This provides for both custom parameter values or overriding the value stored in the command store.
  '''    </Summary>
  ''' --- EndSection_Note ---
  '''
  Protected Overridable Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
    ' By default every parameter gets Nothing unless a subclass supplies a value.
    Return Nothing
  End Function

  ''' ------
  ''' <Summary>
  ''' A utility method to determine if the given Manager is deletable
  ''' </Summary>
  ''' <returns>Boolean | True if deletable, False otherwise </returns>
  ''' ------
  Protected Overridable Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean

    ' Returning False blocks every deletion until a subclass overrides this.
    Return False

  End Function

  ''' ------
  ''' <Summary>
  ''' This routine is implmented by derived classes when there are tables developed in conjuction 
  ''' with the parent table. The routine is called under the main transaction context before the main
  ''' serialization call. Example may include: A parent table of companies may have an associated
  ''' fully normalized address table with the same company_name key. As no foreign key contraints
  ''' can be used to tie these tables together in a purge the delete in the child class ansures that
  ''' no children exist before executing the parent delete.
  ''' </Summary>
  ''' <returns> Boolean | True if deleted, False otherwise </returns>
  ''' <remarks>
  ''' This routine should not be called internally only by the delete routine.
  ''' </remarks>
  ''' ------
  Protected Overridable Function DeleteInternal(ByVal ParamArray args() As Object) As Boolean
    Return True

  End Function

  ''' --- SkipSection_Note ---
  '''   <summary>
  '''   Sets the parent collection of this manager object.
  '''   </summary>
  '''   <param name="newParent">The parent collection object that is set to this manager.</param>
  ''' --- EndSection_Note ---
  '''
  Public Sub SetParent(ByVal newParent As GenericCollection)

    _Parent = newParent

  End Sub

  ''' --- SkipSection_Note ---
  '''    <summary>
  '''    Sets the updating state of this manager. Note that this function can only be used by other objects that
  '''    inherit from Manager to set their updating state.
  '''    </summary>
  '''    <param name="isUpdating">The value to set.</param>
  ''' --- EndSection_Note ---
  '''
  Protected Sub SetIsUpdating(ByVal isUpdating As Boolean)

    _IsUpdating = isUpdating

  End Sub

  Protected Shared ReadOnly Property NextNewId() As Integer
    Get
      ' Decremented before it is returned, so the first value is -1. The counter only decreases
      ' for the life of the process.
      _NextNewId -= 1
      Return _NextNewId
    End Get
  End Property
#End Region

#Region "Public Methods"

  Public Shared Function GetString(ByVal culture As CultureInfo, ByVal name As String) As String
    ' Only culture is checked. name is passed on as given.
    If culture Is Nothing Then Throw New ArgumentNullException("culture")

    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_Values_Load")
    db.AddParameter("StringName", name)
    db.AddParameter("CultureId", culture.Name)
    Dim dt As DataTable = db.ExecuteDataTable()
    ' At least one row is required; with none, Rows(0) throws IndexOutOfRangeException. Only the
    ' first row is read.
    Return AsString(dt.Rows(0)("StringValue"))
  End Function
#End Region

#Region "Shared Methods"

  Protected Shared Function ExtractIdForProperty(ByVal value As DataAwareManager) As Object

    Dim retVal As Object = Nothing
    If value Is Nothing = False Then
      ' A missing manager gives Nothing rather than 0.
      retVal = value.Id
    End If
    Return retVal

  End Function
#End Region

#Region "IEditableObject Implementation"

  Protected Property IsBeingEdited() As Boolean
    Get
      Return _IsBeingEdited
    End Get
    Set(ByVal value As Boolean)
      _IsBeingEdited = value
    End Set
  End Property

  Public Sub BeginEdit() Implements IEditableObject.BeginEdit
    ' Nested BeginEdit calls are ignored, so BeginEditInternal runs once per edit session.
    If IsBeingEdited = True Then Exit Sub
    BeginEditInternal()
    Me.IsBeingEdited = True
  End Sub


  Protected Overridable Sub BeginEditInternal()

  End Sub


  Public Sub CancelEdit() Implements IEditableObject.CancelEdit

    ' Without an open edit session, no event is raised.
    If IsBeingEdited = False Then Exit Sub

    ' Cancel the addition of the new child in the collection so that the data is not
    ' passed to the database.
    If IsNew Then
      ' Cancel the addition of the new custom field in the collection
      RaiseEvent CancelAddNew(Me, True)
    End If

    ' The CancelAddNew notification goes out before the subclass undo runs, and only new
    ' managers ask to be removed.
    CancelEditInternal()

    Me.IsBeingEdited = False
  End Sub


  Protected Overridable Sub CancelEditInternal()

  End Sub

  Public Sub EndEdit() Implements IEditableObject.EndEdit

    If IsBeingEdited = False Then Exit Sub

    ' Cancel the addition of the new custom field in the collection
    RaiseEvent CancelAddNew(Me, False)

    ' CancelAddNew with False is raised on every EndEdit, whether the manager is new or not,
    ' before EndEditInternal runs.
    EndEditInternal()

    ' Cleared last, so IsBeingEdited is still True while the hooks run.
    Me.IsBeingEdited = False
  End Sub


  Protected Overridable Sub EndEditInternal()

    'Implemented within derived classes as necessary

  End Sub
#End Region

End Class
