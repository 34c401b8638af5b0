' Collects MAC addresses once, in the constructor, by querying WMI's
' Win32_NetworkAdapterConfiguration. MacAddress returns those of IP-enabled adapters joined with
' no separator, in enumeration order, or an empty string if there are none.
Imports System
Imports System.Management

Public Class SystemManager
    Inherits GenericManager

#Region " Declarations "

    Private _MacAddress As String = String.Empty

#End Region

#Region " Constructors "

    Public Sub New()
        GetMacAddress()
    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property MacAddress() As String
        Get
            Return _MacAddress
        End Get
    End Property

#End Region

#Region " Methods "

    Private Sub GetMacAddress()
        Using mc As New ManagementClass("Win32_NetworkAdapterConfiguration")
            Using moc As ManagementObjectCollection = mc.GetInstances()
                Dim mo As ManagementObject

                For Each mo In moc

                    ' Finally disposes each object even when reading it throws; such an exception
                    ' still leaves the constructor.
                    Try
                        If mo("IPEnabled") = True Then
                            _MacAddress &= mo("MacAddress").ToString()
                        End If
                    Finally
                        mo.Dispose()
                    End Try

                Next
            End Using
        End Using
    End Sub

#End Region

End Class
