' Declares an attribute that can be applied to any target and repeated on one target. It exposes a
' LicensedFeatures flag and a GenericLicenseManager reference through read-only properties.
Imports System.Runtime.InteropServices

   ''' <summary>
   ''' Licensing Style Functions.
   ''' </summary>
<AttributeUsage(AttributeTargets.All, AllowMultiple:=True, Inherited:=False)> _
Public Class LicenseAttribute
	Inherits Attribute

	Public Sub New(ByVal feature As LicensedFeatures)
		Throw New Exception()
	End Sub

#Region " Features Enum "

	''' <summary>
	''' Flag values are None = 0, Basic = 1 and Inventory = 2, so Basic Or Inventory gives 3.
	''' </summary>
	<Flags()> _
	Public Enum LicensedFeatures
		None
		Basic
		Inventory = 2
	End Enum

#End Region

#Region " Fields "

	Private _Feature As LicensedFeatures
       Private _License As GenericLicenseManager

#End Region

#Region " Properties "

	Public ReadOnly Property Feature() As LicensedFeatures
		Get
			Return Me._Feature
		End Get
	End Property

	Public ReadOnly Property License() As GenericLicenseManager
		Get
			Return Me._License
		End Get
	End Property

#End Region

End Class
