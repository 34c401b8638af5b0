Imports System.Windows.Forms
Imports Obtavo.Common

''' <summary>
''' Start-up module: reads the switches, keeps to one running copy unless told otherwise, then runs
''' the application context.
''' </summary>
Public Module WMSmartApplication

#Region " Constants "

    ''' <summary>
    ''' The prefix of startup arguments.
    ''' </summary>
    Const ARG_Prefix As String = "-"

    ''' <summary>
    ''' Signifies that the application was invoked by the Windows startup.
    ''' </summary>
    Const ARG_Startup As String = "startup"

    ''' <summary>
    ''' Signifies that the application allows multiple instances.
    ''' </summary>
    Const ARG_AllowMultipleInstances As String = "multi"

    ''' <summary>
    ''' Signifies that encryption should be ignored.
    ''' </summary>
    Const ARG_IgnoreEncryption As String = "noenc"

#End Region

#Region " Properties "

    Private _AllowMultipleInstances As Boolean

    Private _IsStartup As Boolean

    Private _IgnoreEncryption As Boolean

#End Region

#Region " API "

    Public Declare Function OpenIcon Lib "user32" (ByVal hwnd As Long) As Long
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Long) As Long

#End Region

#Region " Methods "

    <LicenseAttribute(LicenseAttribute.LicensedFeatures.Inventory)> _
    Public Sub Main(ByVal args As String())

        ' Must run before the single-instance check, because the -multi switch decides whether
        ' that check happens.
        ParseStartupArguments(args)

        ' Make sure only one instance can be activated for this application
        ' unless the argument states that multiple instances should be allowed.
        If Not _AllowMultipleInstances Then ActivatePreviousInstance()

        Dim appContext As New WMSmartApplicationContext()
        appContext.IsStartup = _IsStartup
        appContext.UseEncryption = (Not _IgnoreEncryption)

        ' Only invoke Application.Run if Start returns successful,
        ' otherwise, Application.Run will continue executing the code where
        ' it displays a hidden form.  This intent to continue the execution
        ' is not what we want when the application context has returned a
        ' failure.
        If appContext.Start() Then
            Application.Run(appContext)
        End If

    End Sub

    Private Sub ActivatePreviousInstance()

        Dim Current As Process = Process.GetCurrentProcess
        Dim ExistingProcesses() As Process = Process.GetProcessesByName(Current.ProcessName)

        ' The list includes this process, so more than one entry means another copy with the same
        ' process name exists.
        If ExistingProcesses.Length > 1 Then

            Dim bFound As Boolean
            Dim i As Integer = 0
            Dim P As Process = Nothing
            bFound = False
            While Not bFound AndAlso (i < ExistingProcesses.Length)
                P = ExistingProcesses(i)
                ' Only a copy started earlier counts, and this process never matches itself. When
                ' two copies overlap, the later one defers and the earliest keeps running.
                bFound = (P.StartTime < Current.StartTime)
                i = i + 1
            End While

            If bFound Then
                ' We found a previous instance to activate.
                ' Make it the foreground and display it.
                WMSmartApplicationContext.GenerateMessage("ACTIVATE")
                End    ' End this instance
            End If

        End If

    End Sub

    Private Sub ParseStartupArguments(ByVal args As String())

        ' Reset first so that only switches in this call count; a switch left out means false.
        _IsStartup = False
        _AllowMultipleInstances = False
        _IgnoreEncryption = False

        Dim Argument As String
        Dim Value As String
        For Each Value In args

            ' Switches match regardless of case, so "-NoEnc" equals "-noenc". Unknown arguments
            ' are ignored, and a repeated switch has no extra effect.
            Argument = AsString(Value).ToLower()

            Select Case Argument
                Case ARG_Prefix & ARG_Startup
                    _IsStartup = True

                Case ARG_Prefix & ARG_AllowMultipleInstances
                    _AllowMultipleInstances = True

                Case ARG_Prefix & ARG_IgnoreEncryption
                    _IgnoreEncryption = True

            End Select

        Next

    End Sub

#End Region

End Module
