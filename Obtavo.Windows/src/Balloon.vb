''' <summary>
''' Shows a notification balloon over the tray icon.
''' </summary>
Public Class Balloon

    Public Enum BalloonMessageType
        Info = ToolTipIcon.Info
    End Enum

    ''' <summary>
    ''' The balloon shows title and text with the icon of messageType for the given seconds.
    ''' </summary>
    Public Shared Sub NotifyBalloon(ByVal icon As NotifyIcon, ByVal title As String, ByVal text As String, _
                                    ByVal messageType As BalloonMessageType, ByVal seconds As Integer)
        icon.ShowBalloonTip(seconds * 1000, title, text, CType(messageType, ToolTipIcon))
    End Sub

End Class
