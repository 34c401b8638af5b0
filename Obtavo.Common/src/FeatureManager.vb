''' <summary>
''' Feature flags command set
''' </summary>
Public Class FeatureManager : Inherits GenericManager

    ''' <summary>
    ''' Available LVL (features)
    ''' </summary>
    <Flags()> _
    Public Enum FeatureState As Integer
        None = 0
        Basic = 1
        Financial = 2
        WithRatioEditting = 4
        AutoLogin = 8
        ''' <summary>
        ''' These aliases share bits with AutoLogin and WithRatioEditting, so they test the same
        ''' flag.
        ''' </summary>
        AllowAutoLogin = AutoLogin
        CanEdit = WithRatioEditting
    End Enum

    Protected Sub New()
        MyBase.New()
    End Sub

    Protected Sub New(ByVal source As Object)
        MyBase.New()
    End Sub

#Region "Shared"

    Public Shared Function IsEnabled(ByVal config As GenericSettingsManager, ByVal featureRequest As FeatureState) As Boolean
        ' Reads the Features value from appSettings, passing 1 as the third argument, and converts
        ' it to an integer bit mask.
        Dim stateValue As Integer = Basic.AsInteger(config.GetValue("appSettings", "Features", 1))

        Dim enabled As Boolean

        ' Any overlap enables the feature. With Features 6, a request for Financial (2) gives 6
        ' And 2 = 2, so True; a request for Basic (1) gives 0, so False.
        If (stateValue And featureRequest) <> FeatureState.None Then
            enabled = True
        Else
            enabled = False
        End If

        Return enabled
    End Function

#End Region

End Class
