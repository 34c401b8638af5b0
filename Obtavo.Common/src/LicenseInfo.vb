''' <summary>
''' Holds a remaining-day count and an edition name for a license. The constructor sets both values,
''' and each stays writable afterwards through its property, with no range or null checks on either.
''' </summary>
Public Class LicenseInfo

#Region " Fields "

	Private _RemainingDays As Integer
	Private _LicenseEdition As String

#End Region

#Region " Properties "

	Public Property RemainingDays() As Integer
		Get
			Return _RemainingDays
		End Get
		Set(ByVal value As Integer)
			_RemainingDays = value
		End Set
	End Property

	Public Property LicenseEdition() As String
		Get
			Return _LicenseEdition
		End Get
		Set(ByVal value As String)
			_LicenseEdition = value
		End Set
	End Property

#End Region

#Region " Construsctors "

	Public Sub New(ByVal remainingDays As Integer, ByVal licenseEdition As String)
		_LicenseEdition = licenseEdition
		_RemainingDays = remainingDays
	End Sub

#End Region

End Class
