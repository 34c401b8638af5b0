' Holds the enumerations that classify feedback: its mode, the application section it concerns and
' its type. Every enumeration starts at 1, so a default value of 0 names no member.
Imports System
Public Class GenericSupportManager
    Inherits GenericManager

#Region " Constructors "

    Public Sub New()
    End Sub

#End Region

#Region " Enumerations "

    Public Enum FeedbackModes
        Passive = 1
        Active = 2
    End Enum

    Public Enum FeedbackSections
        General = 1
        UserManagement = 2
        InventoryManagement = 3
        CRM = 4
        OrderManagement = 5
        Reports = 6
        BusinessManagement = 7
        PriceListManagement = 8
        POSRegister = 9
    End Enum

    Public Enum FeedbackTypes
        BugReport = 1
        Suggestion = 2
        General = 3
    End Enum

#End Region

End Class
