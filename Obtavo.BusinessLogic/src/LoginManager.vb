Option Explicit On

Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports System
Imports System.Threading
Imports System.Security
Imports System.Security.Principal
Imports System.ComponentModel

Public Class LoginManager
	Inherits GenericManager

	' Constants for the names of the items in the PreLoadData
	Private Const LOGIN_LastOwnerName As String = "LastAccount"
	Private Const LOGIN_LastUserUsername As String = "LastUser"
	Private Const LOGIN_LastUserPassword As String = "Settings"

	''' <summary>
	''' Constant for the Categories to be PreLoadData
	''' </summary>
	Private Const PRELOAD_Categories As String = "Categories"

	''' <summary>
	''' Constant for the Items to be PreLoadData
	''' </summary>
	Private Const PRELOAD_Items As String = "Items"

    ''' <summary>
	''' Constant for the Contacts to be PreLoadData
	''' </summary>
	Private Const PRELOAD_Contacts As String = "Contacts"

	''' <summary>
	''' Constant for the Work Orders (Posted) to be PreLoadData
	''' </summary>
	Private Const PRELOAD_PostedWorkOrders As String = "PostedWorkOrders"

	''' <summary>
	''' Constant for the Work Orders (Unposted) to be PreLoadData
	''' </summary>
	Private Const PRELOAD_UnPostedWorkOrders As String = "UnPostedWorkOrders"

	''' <summary>
	''' Constant for the Transfer Orders (Unposted) to be PreLoadData
	''' </summary>
	Private Const PRELOAD_UnPostedTransferOrders As String = "UnPostedTransferOrders"

	''' <summary>
	''' Constant for the Transfer Orders (Posted) to be PreLoadData
	''' </summary>
	Private Const PRELOAD_PostedTransferOrders As String = "PostedTransferOrders"

    ''' <summary>
	''' Constant for the Repackage Orders to be PreLoadData
	''' </summary>
	Private Const PRELOAD_RepackageOrders As String = "RepackageOrders"

	''' <summary>
	''' Constant for the Inventory to be PreLoadData
	''' </summary>
	''' <remarks>There is no any call of preloading Inventory. Just for futher use.</remarks>
	Private Const PRELOAD_Inventory As String = "Inventory"

    ''' <summary>
    ''' Constant for the OwnersRatio of the OwnerEntity. Have been moving the contents
    ''' of this relevant to OwnerRatio to here for futher use.
    ''' </summary>
    Private Const PRELOAD_OwnersRatios As String = "OwnersRatios"

    ''' <summary>
    ''' Constant for the OwnersConfiguration of the OwnerEntity. Have been moving the contents
    ''' of this relevant to OwnerConfiguration to here for futher use.
    ''' </summary>
    Private Const PRELOAD_OwnersConfigurations As String = "OwnersConfigurations"


    'Methods and Events

    ''' <summary>
	''' Event is raised when all PreLoadData process is executed successfully.
	''' </summary>
	Public Event PreLoadSucceeded(ByVal sender As Object, ByVal e As EventArgs)

	''' <summary>
	''' Event is raised when some PreLoadData code fails during processing.
	''' </summary>
	Public Event PreLoadFailed(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Event is raised when user login is executed successfully.
    ''' </summary>
    Public Event LoggedIn(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Event is raised when user log out is executed successfully.
    ''' </summary>
    Public Event LoggedOut(ByVal sender As Object, ByVal e As EventArgs)

    Private _Encryptor As EncryptionManager
    ''' <summary>
    ''' Gets an instance of an encyrption manager object.
    ''' </summary>
    ''' <value>An instance of a class that inherits <see cref="EncryptionManager"/>.</value>
    Private ReadOnly Property Encryptor() As EncryptionManager
        Get
            Return Me._Encryptor
        End Get
    End Property

    ''' <summary>
    ''' Counter for the PreLoadData of each thread instances within the main PreLoadData method.
    ''' </summary>
    ''' <remarks> The initial value of the counter is 0 when the current <see cref="LoginManager"/> instance is created.
    ''' The value increase 1 in the main PreLoadData method before the starting point of the thread instance of PreLoadData. 
    ''' The value decrease 1 at the end callback process of each single thread instance of PreLoadData. 
    ''' </remarks>
    Private _PreLoadCounter As Int32 = 0

    ''' <summary>
    ''' Indicates whether loading any item failed during the current PreLoadData run.
    ''' </summary>
    Private _PreLoadFailed As Boolean = False

	''' <summary>
	''' Object for the control of callback during the multi-thread instance of PreLoadData.
	''' </summary>
	''' <remarks>It is just for futher use. The function of it is to control the running process of each single multi-thread instance based on the running status of the main PreLoadData.</remarks>
	Private _AutoResetEvent As New AutoResetEvent(False)

    ''' <summary>
    ''' Represents the state of the Login Manager
    ''' </summary>
	Public Enum LoginState
		''' <summary>
		''' The user is not login.
		''' </summary>
		None = 0
		''' <summary>
		''' User is logged in but did not yet select an account.
		''' </summary>
		Authenticated = 1
		''' <summary>
		''' User is logged in and selected an account to work with.
		''' </summary>
		OwnerSelected = 2
		' Results of AutomaticLogin under the names the forms use.
		AutoLoginSuccess = OwnerSelected
		LoggedInCompleted = OwnerSelected
		OwnerChanged = OwnerSelected
		AutoLoginFailure_SingleOwner = Authenticated
	End Enum

    ''' <summary>
    ''' Gets the last user-name that login to WMSmart.
    ''' </summary>
    ''' <value>A String value.</value>
    Public ReadOnly Property LastUserUsername() As String
        Get
            Dim result As String = String.Empty

            Try
                Dim path As String = RegistrySettingsManager.GetRegistryPath(RegistrySettingsManager.RegistrySectionCode.USERS, CStr(AppConfig.Settings("RegPath")))
                Dim manager As New RegistrySettingsManager(path, False, False)
                If manager.Exists Then
                    result = AsString(manager.Settings(LOGIN_LastUserUsername))
                End If

            Catch ex As Exception

            End Try

            Return result
        End Get
    End Property

    ''' <summary>
    ''' Gets the last encypted password that login to WMSmart.
    ''' </summary>
    ''' <value>A String value.</value>
    Public ReadOnly Property LastUserEncryptedPassword() As String
        Get
            Dim result As String = String.Empty

            Try
                Dim path As String = RegistrySettingsManager.GetRegistryPath(RegistrySettingsManager.RegistrySectionCode.USERS, CStr(AppConfig.Settings("RegPath")))
                Dim manager As New RegistrySettingsManager(path, False, False)
                If manager.Exists Then
                    result = AsString(manager.Settings(LOGIN_LastUserPassword))
                End If

            Catch ex As Exception

            End Try

            Return result
        End Get
    End Property

    ''' <summary>
    ''' Gets the name of the last owner for automatic login.
    ''' </summary>
    ''' <value>A String value.</value>
    Public ReadOnly Property LastOwnerName() As String
        Get
            Dim result As String = String.Empty

            Try
                Dim path As String = RegistrySettingsManager.GetRegistryPath(RegistrySettingsManager.RegistrySectionCode.USERS, CStr(AppConfig.Settings("RegPath")))
                Dim manager As New RegistrySettingsManager(path, False, False)
                If manager.Exists Then
                    result = AsString(manager.Settings(LOGIN_LastOwnerName))
                End If

            Catch ex As Exception

            End Try

            Return result
        End Get
	End Property

	Private _State As LoginState
	''' <summary>
	''' Gets or sets the state of the LoginManager.
	''' </summary>
	''' <value><see cref="LoginState"/> value.</value>
	Public Property State() As LoginState
		Get
			Return Me._State
		End Get
		Set(ByVal value As LoginState)
			Me._State = value
		End Set
	End Property

	Public ReadOnly Property Session() As SessionManager
		Get
			Return SessionManager.CurrentSession
		End Get
	End Property

	Public ReadOnly Property CurrentAccessMode() As String
		Get
			Return SessionManager.CurrentAccessMode.ToString
		End Get
	End Property

	Private _IsThreadPolicySet As Boolean
	Private Property IsThreadPolicySet() As Object
		Get
			Return Me._IsThreadPolicySet
		End Get
		Set(ByVal Value As Object)
			Me._IsThreadPolicySet = CBool(Value)
		End Set
	End Property

    ''' <summary>
    ''' Initializes an instance of new login manager.
    ''' </summary>
	Private Sub New()
		Me._Encryptor = New SimpleEncryptionManager
	End Sub

    ''' <summary>
    ''' Checks if a former WMSmart user logged in to WMSmart under the current windows account,
    ''' and will automatically log in that user for the current session.
    ''' </summary>
    ''' <param name="title">The title to use when displaying messages .</param>
    ''' <param name="info">Gets the user info of the result.</param>
    ''' <param name="tooltip">The tooltip to display alongside the message.</param>
    ''' <returns> Returns a <see cref="LoginState"/> value.</returns>
    Public Function AutomaticLogin(ByRef title As String, ByRef info As String, ByRef tooltip As String) As LoginState
        Dim newState As LoginState = Me.State

        Const defaultTitle As String = "WMSmart Automatic Login"
        title = defaultTitle

        Dim lastUsername As String = String.Empty
        Dim result As Boolean

        ' User did not log in yet.
        If newState = LoginState.None Then
            lastUsername = Me.LastUserUsername
            If Not IsEmpty(lastUsername) Then
                Dim lastEncryptedPassword As String = Me.LastUserEncryptedPassword
                Dim lastPassword As String = CStr(Me.Encryptor.Decrypt(lastEncryptedPassword))
                result = Me.LogIn(lastUsername, lastPassword, False)

                ' If user successfully logs in
                If result Then
                    newState = LoginState.Authenticated
                    info = "The user " & lastUsername & " has been authenticated successfully."
                Else
                    info = "The user " & lastUsername & " cannot be logged in." & _
                    Environment.NewLine & "Please check the username and password."
                End If
            Else
                info = "No WMSmart user has logged in under the current Windows profile." & _
                Environment.NewLine & "You must log in at least once for WMSmart Automatic Login to work properly." & _
                Environment.NewLine & "WMSmart will remember your credentials after you login for the first time."
            End If
        End If

        ' User is logged in but the account is not yet selected.
        If newState = LoginState.Authenticated Then
            Dim ownerName As String = Me.LastOwnerName
            Dim lastOwner As OwnerEntity = Nothing

            If IsEmpty(ownerName) Then
                result = False
            Else
                lastOwner = New OwnerEntity
                result = lastOwner.Load(ownerName)
            End If

            ' If the owner is found and loaded
            If result Then
                UserEntity.CurrentUser.CurrentOwner = lastOwner
                newState = LoginState.OwnerSelected
                info = "The user " & lastUsername & " has been authenticated successfully." & _
                Environment.NewLine & "Please wait while the account " & ownerName & " is being loaded."
            Else
                info = "The user " & lastUsername & " has been authenticated successfully." & _
                Environment.NewLine & "The account " & ownerName & " cannot be loaded." & _
                Environment.NewLine & "Please select an account to work with."
            End If
        End If

        Me.SetState(newState)
        Return newState
    End Function

    ''' <summary>
    ''' Creates an instance of an authenticated user using the specified username and password.
    ''' </summary>
    ''' <param name="username">The username as string</param>
    ''' <param name="password">The password as string</param>
    ''' <returns>Returns a <see cref="UserEntity"/> value.</returns>
	Private Function CreateAuthenticatedUser(ByVal username As String, ByVal password As String) As UserEntity
		Dim entity As New UserEntity
		entity.Login(username, password)
		Return entity
	End Function

    ''' <summary>
    ''' Select the Owner and set the state of the LoginManager instance.
    ''' Set network group for specified owner in database.
    ''' </summary>
    ''' <param name="owner">The owner (<see cref="OwnerEntity"/>) will be selected.</param>
    Public Function SelectOwner(ByVal owner As OwnerEntity) As Boolean
        UserEntity.CurrentUser.CurrentOwner = owner

        Dim result As Boolean = True
        If GenericDBManager.DBProvider = GenericDBManager.Provider.SQLServer Then
            result = SessionManager.CurrentSession.SetSessionOwner(owner.Id)
        End If

        Me.SetLastOwner(owner.Name)
        Me.SetState(LoginState.OwnerSelected)
        Return result
    End Function

    ''' <summary>
    ''' PreLoadData the data (Categories, Items, Contacts, UnPosted Work Orders, Posted Work Orders, UnPosted Transfer Orders, Posted Transfer Orders, Repackage Orders, Inventory) related to the selected owner.
    ''' </summary>
    ''' <remarks>It is just the initialization process of these data. If this initialization of PreLoadData is completed, which will be raised the PreLoadSucceeded Event. Otherwise, the PreLoadFailed Event will be raised.
    ''' There is a timeout issue exists based the provided PreLoadData code is the multi-thread.</remarks>
    Public Sub PreLoad()
        If (Me.State And LoginState.OwnerSelected) > 0 Then
            IsLoadApplication = True

            Dim preLoadList() As String = New String() {PRELOAD_Categories, _
                                                        PRELOAD_Items, _
                                                        PRELOAD_Contacts, _
                                                        PRELOAD_PostedWorkOrders, _
                                                        PRELOAD_UnPostedWorkOrders, _
                                                        PRELOAD_UnPostedTransferOrders, _
                                                        PRELOAD_PostedTransferOrders, _
                                                        PRELOAD_RepackageOrders, _
                                                        PRELOAD_OwnersRatios, _
                                                        PRELOAD_OwnersConfigurations}

            Dim multiThreadPreLoad As New ThreadManager.WorkHandler(AddressOf Me.PreLoadData)

            Dim callBack As New AsyncCallback(AddressOf Me.PreLoadCallBack)

            Me._PreLoadFailed = False
            Me.SetPreLoadCounter(1)
            ThreadManager.ThreadStart(Nothing, Nothing, multiThreadPreLoad, callBack, preLoadList)
        Else
            RaiseEvent PreLoadFailed(Me, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Logs in a user by the specified username, password and given event situation. Set the state of the current LoginManager.
    ''' Issue a session id if it is to work with database and the session id is empty
    ''' Fire an event of indicating login process is completed if the given event situation is true.
    ''' </summary>
    ''' <param name="username">The username as a String value.</param>
    ''' <param name="password">The password as a String value.</param>
    ''' <param name="withEvent">A special parameter for indicating the LoginManager made loadLoginEvent; LoginEvent; LogoutEvent option for the session manager.</param>
    ''' <returns>True if login successfully; otherwise, false.</returns>
    Public Function LogIn(ByVal username As String, _
                          ByVal password As String, _
                          ByVal withEvent As Boolean) As Boolean
        'log out the current session if exist
        Me.LogOut(withEvent)

        'user validate
        Dim result As Boolean = False
        Dim user As UserEntity = Me.CreateAuthenticatedUser(username, password)

        If user.Identity.IsAuthenticated Then
            'principal access control
            Dim domain As AppDomain = AppDomain.CurrentDomain

            If Not IsThreadPolicySet Then
                'Mono fixes a default principal at the first read (the web calls above read one); the policy clears it
                domain.SetPrincipalPolicy(PrincipalPolicy.UnauthenticatedPrincipal)
                domain.SetThreadPrincipal(user)
                Thread.CurrentPrincipal = user
                IsThreadPolicySet = True
            Else

                CType(Thread.CurrentPrincipal, UserEntity).Load(user.Id)
            End If

            'log last user
            Me.SetLastUserUsername(user.Name)

            'log last user password encrypted
            If FeatureManager.IsEnabled(AppConfig, FeatureManager.FeatureState.AutoLogin) Then
                Dim encryptedPassword As String = Me.Encryptor.Encrypt(password)

                Me.SetLastUserEncryptedPassword(encryptedPassword)
            End If

            'raise Login event for user post login actions
            If withEvent Then
                RaiseEvent LoggedIn(Me, EventArgs.Empty)
            End If

            'session id access control
            If GenericDBManager.DBProvider = GenericDBManager.Provider.SQLServer Then
                Dim currentSession As SessionManager = Me.Session

                If IsEmpty(currentSession.SessionId) Then currentSession.IssueSessionId(user.Name, user.Id)
            End If

            result = True
        End If

        Return result
    End Function

    ''' <summary>
    ''' Logs in a user by the specified username and password.
    ''' </summary>
    ''' <param name="username">The username as a String value.</param>
    ''' <param name="password">The password as a String value.</param>
    ''' <returns>True if login successfully; otherwise, false.</returns>
    ''' <remarks>withEvent is true.</remarks>
	Public Function LogIn(ByVal username As String, ByVal password As String) As Boolean
		Return Me.LogIn(username, password, True)
	End Function

    ''' <summary>
    ''' Logs out the current session. Set the state of the current LoginManager to none.
    ''' Clear the related data cache. Fire an event of indicating log out process is completed if the given event situation is true.
    ''' </summary>
    ''' <param name="withEvent">A special parameter for indicating the LoginManager made loadLoginEvent; LoginEvent; LogoutEvent option for the session manager.</param>
    ''' <returns>Always returns True in this version.</returns>
    Public Function LogOut(ByVal withEvent As Boolean) As Boolean
        'reset login manager's state
        Me.SetState(LoginState.None)

        'to clean and leave cached data for the next session
        Dim user As UserEntity = UserEntity.CurrentUser
        If Not user Is Nothing Then
            'reset user data object (not required but recommend)
            user.ClearNonStateData()

            'reset user object current owner
            If Not user.CurrentOwner Is Nothing Then
                user.CurrentOwner = Nothing
            End If
        End If

        'principal access control
        If Not IsThreadPolicySet Then
            'set principal policy (for none)
            Dim identity As IIdentity = New GenericIdentity(String.Empty)
            Dim principal As IPrincipal = New GenericPrincipal(identity, Nothing)
            AppDomain.CurrentDomain.SetPrincipalPolicy(PrincipalPolicy.UnauthenticatedPrincipal)
        End If

		GenericEntity.IsLogOut = True
		GenericEntity.InstanceGroupsCollectionTable.Clear()

        'reset data slot settings
        DataSlotSettingsManager.ClearCache()
        ClearPermissiionConfig()
        Dim permissionSlot As LocalDataStoreSlot = System.Threading.Thread.GetNamedDataSlot("WimsPermissions")
        Thread.SetData(permissionSlot, Nothing)

        'raise Logout event for user post logout actions
        If withEvent Then
            RaiseEvent LoggedOut(Me, EventArgs.Empty)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Logs out the current session.
    ''' </summary>
    ''' <returns>Always returns True in this version.</returns>
    ''' <remarks>withEvent is true.</remarks>
    Public Function LogOut() As Boolean
        Return Me.LogOut(True)
    End Function

    ''' <summary>
    ''' Sets the state of the LoginManager.
    ''' </summary>
    ''' <param name="state">A <see cref="LoginState"/> value.</param>
    Protected Sub SetState(ByVal state As LoginState)
        Me._State = state
    End Sub

    ''' <summary>
    ''' Stores the name of the last WMSmart login user for automatic login.
    ''' </summary>
    ''' <param name="username">A String value.</param>
    Private Sub SetLastUserUsername(ByVal username As String)
        Dim path As String = RegistrySettingsManager.GetRegistryPath(RegistrySettingsManager.RegistrySectionCode.USERS, CStr(AppConfig.Settings("RegPath")))
        Dim manager As New RegistrySettingsManager(path, True, True)

        manager.Settings(LOGIN_LastUserUsername) = AsString(username)
    End Sub

    ''' <summary>
    ''' Stores the encrypted password of the last WMSmart login user for automatic login.
    ''' </summary>
    ''' <param name="encryptedPassword">A String value.</param>
    Private Sub SetLastUserEncryptedPassword(ByVal encryptedPassword As String)
        Dim path As String = RegistrySettingsManager.GetRegistryPath(RegistrySettingsManager.RegistrySectionCode.USERS, CStr(AppConfig.Settings("RegPath")))
        Dim manager As New RegistrySettingsManager(path, True, True)

        manager.Settings(LOGIN_LastUserPassword) = AsString(encryptedPassword)
    End Sub

    ''' <summary>
    ''' Stores the name of the last owner for automatic login.
    ''' </summary>
    ''' <param name="name">The owner name as Sting value.</param>
    Public Sub SetLastOwner(ByVal name As String)
        Dim path As String = RegistrySettingsManager.GetRegistryPath(RegistrySettingsManager.RegistrySectionCode.USERS, CStr(AppConfig.Settings("RegPath")))
        Dim manager As New RegistrySettingsManager(path, True, True)

        manager.Settings(LOGIN_LastOwnerName) = AsString(name)
    End Sub

	''' <summary>
	''' Invokes the Multi-thread PreLoadData process.
	''' </summary>
	''' <param name="args">An Array of Objects.</param>
	''' <remarks>This Multi_Thread PreLoadData should be under the great thread instance for the application to let it have the new thread to avoid the main thread to be occupied and impacted. </remarks>
	Private Sub PreLoadData(ByVal ParamArray args() As Object)
		If Not args Is Nothing AndAlso args.Length > 0 Then
			Dim owner As OwnerEntity = OwnerEntity.CurrentOwner
            If Not owner Is Nothing Then
                Dim item As Object
                Dim key As String
                For Each arg As Object In args
                    key = CStr(arg)

                    Try
                        Select Case key
                            Case PRELOAD_Categories
                            Case PRELOAD_Items
                                item = owner.Items

                            Case PRELOAD_Contacts
                            Case PRELOAD_PostedWorkOrders
                                item = owner.PostedWorkOrders
                            Case PRELOAD_UnPostedWorkOrders
                                item = owner.UnPostedWorkOrders
                            Case PRELOAD_PostedTransferOrders
                                item = owner.PostedTransferOrders
                            Case PRELOAD_UnPostedTransferOrders
                                item = owner.UnPostedTransferOrders
                            Case PRELOAD_RepackageOrders
                                item = owner.PostedRepackageOrders
                            Case PRELOAD_Inventory
                            Case PRELOAD_OwnersRatios
                                item = owner.Ratios
                                item = owner.GetAllLocations

                            Case PRELOAD_OwnersConfigurations
                        End Select
                    Catch ex As Exception
                        Me._PreLoadFailed = True
                    End Try
                Next
            End If
        End If
        Me._AutoResetEvent.Set()
	End Sub

	''' <summary>
	''' Volatile read and volatile write on the status of the PreLoadData _PreLoadCounter.
	''' </summary>
	''' <param name="sign">An Integer value.</param>
	''' <returns>Always returns null (nothing in Visual Basic).</returns>
	''' <remarks>If the sign is 1, volatile write will increase 1 to the counter.
	'''  If the sign is -1, volatile write will decrease 1 to the counter.</remarks>
	Private Function SetPreLoadCounter(ByVal sign As Integer) As Object
		Select Case sign
			Case Is = 1
				Thread.VolatileWrite(Me._PreLoadCounter, Thread.VolatileRead(Me._PreLoadCounter) + 1)
			Case Is = -1
				Thread.VolatileWrite(Me._PreLoadCounter, Thread.VolatileRead(Me._PreLoadCounter) - 1)
		End Select

		Return Nothing
	End Function

	''' <summary>
	''' Control the Callback process of preloads. The threads will wait until _AutoResetEvent is not false for the Callback process by the initial value of it.
	''' It is preload to monitor the multi-thread Callback situation by the PreLoadCounter.
	''' Before the callback of each thread, the current thread is decreased 1 for the PreLoadCounter. After the  callback of each thread, current thread's _AutoResetEvent is set to true.
	''' When all the current thread completed the callback, the _AutoResetEvent is automaticlly set false for the next preloaad loop of multi-thread.
	''' If the value of PreLoadData Counter equals to zero, the thtead callback is finished for all PreLoadData.
	''' </summary>
	''' <param name="i">An IAsyncResult base object.</param>
	Public Sub PreLoadCallBack(ByVal i As IAsyncResult)
		Me._AutoResetEvent.WaitOne()
		Me.SetPreLoadCounter(-1)
		Me._AutoResetEvent.Set()

        If Thread.VolatileRead(Me._PreLoadCounter) = 0 Then
            If Me._PreLoadFailed Then
                RaiseEvent PreLoadFailed(Me, EventArgs.Empty)
            Else
                RaiseEvent PreLoadSucceeded(Me, EventArgs.Empty)
            End If

            IsLoadApplication = False
        End If
    End Sub


    Private Shared _CurrentLogin As LoginManager

    ''' <summary>
    ''' Current login manager instance.
    ''' </summary>
    ''' <value>A <see cref="LoginManager"/> value.</value>
    Public Shared ReadOnly Property CurrentLogin() As LoginManager
        Get
            If _CurrentLogin Is Nothing Then
                _CurrentLogin = New LoginManager
            End If

            Return _CurrentLogin
        End Get
    End Property

End Class
