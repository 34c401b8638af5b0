' Sets up a registration pane that derives from the generic pane base. It names the elements and
' attributes of a license-request XML document, the captions and button labels used for the wizard
' steps, and the message keys to match against. It also holds the private fields that keep the
' request, code and license documents, the country and region tables, and the counters and flags.
' The constructor builds the controls through InitializeComponent, and Dispose releases the
' component container before handing off to the base class. All of this state is per instance, so
' two panes never share counters or documents.
Option Explicit On
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports System.Windows.Forms
Imports Obtavo.WinControls
Imports Janus.Windows.GridEX.EditControls
Imports System.Xml


Namespace Forms.Panes


    Partial Public Class RegistrationPane
        Inherits GenericPane

        ''' <summary>
        ''' Container for designer-created components. Dispose releases it only when disposing is
        ''' true and the field was assigned, so a pane with no such components disposes without a
        ''' null reference error.
        ''' </summary>
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Namespace URI that goes with the prefixed root name below. By XML namespace rules, a
        ''' document using that root name must bind the licreq prefix to this URI for the prefix to
        ''' resolve.
        ''' </summary>
        Private Const XML_SPACE_NAME_LicenseRequest As String = "http://schemas.obtavo.com/LicenseRequest"

#Region " XML Structures "

        ''' <summary>
        ''' The root name is the only name here with a prefix. Every other element and attribute
        ''' name in this region is a bare local name.
        ''' </summary>
        Private Const XML_ROOT_Element As String = "licreq:LicenseRequest"
        Private Const XML_STREET_ADDRESS_Element As String = "StreetAddress"
        Private Const XML_COMPUTER_INFO_Element As String = "ComputerInfo"
        Private Const XML_EMAIL_ADDRESS_Element As String = "EmailAddress"
        Private Const XML_GENERAL_INFO_Element As String = "General"
        Private Const XML_PHONE_NUMBER_Element As String = "PhoneNumber"

        ''' <summary>
        ''' Attribute names, kept apart from the element names above. StateId and CountryId sit
        ''' beside the _RegionsTable and _CountriesTable fields declared later.
        ''' </summary>
        Private Const XML_FIRST_NAME_Attribute As String = "FirstName"
        Private Const XML_LAST_NAME_Attribute As String = "LastName"
        Private Const XML_COMPANY_Attribute As String = "CompanyName"
        Private Const XML_ADDRESS_Attribute As String = "Address"
        Private Const XML_CITY_Attribute As String = "City"
        Private Const XML_STATE_Attribute As String = "StateId"
        Private Const XML_COUNTRY_Attribute As String = "CountryId"
        Private Const XML_ZIPCODE_Attribute As String = "ZipCode"
        Private Const XML_MACADDRESS_Attribute As String = "MacAddress"

        Private Const XML_LICENSE_ROOT_Element As String = "License"

        ''' <summary>
        ''' Each constant's name differs from its value. For example, STATE_LICENSE_Inactive holds
        ''' Uninstalled and STATE_LICENSE_OldVersion holds UpdateRequire. Comparisons against
        ''' license state text must therefore use the constant, never a string built from its name.
        ''' </summary>
        Private Const STATE_LICENSE_Active As String = "Active"
        Private Const STATE_LICENSE_Inactive As String = "Uninstalled"
        Private Const STATE_LICENSE_Deleted As String = "Disabled"
        Private Const STATE_LICENSE_OldVersion As String = "UpdateRequire"

#End Region


#Region " Wizard Step constants "

        ''' <summary>
        ''' Captions and button labels are not one-to-one. The Activate caption tells the user to
        ''' press Finish rather than the Activate label, and the CodeSubmit caption adds an
        ''' instruction to enter a code first.
        ''' </summary>
        Private Const MESSAGESUMMARY_CAPTION_NextStep As String = "Press Next to Continue."
        Private Const MESSAGESUMMARY_CAPTION_Submit As String = "Press Submit to Continue."
        Private Const MESSAGESUMMARY_CAPTION_CodeSubmit As String = "Enter Code and Press Submit to Continue."
        Private Const MESSAGESUMMARY_CAPTION_Activate As String = "Press Finish to LogIn."
        Private Const MESSAGESUMMARY_CAPTION_Finish As String = "Press Finish to Exit."

        ''' <summary>
        ''' In Windows Forms the ampersand marks the following letter as the keyboard mnemonic and
        ''' is not drawn. So Next shows as Next &gt; with N underlined, and Submit and Skip both use
        ''' S.
        ''' </summary>
        Private Const BUTTON_TEXT_Next As String = "&Next >"
        Private Const BUTTON_TEXT_Submit As String = "&Submit"
        Private Const BUTTON_TEXT_Activate As String = "&Activate"
        Private Const BUTTON_TEXT_TryAgain As String = "&Try Again"
        Private Const BUTTON_TEXT_Finish As String = "&Finish"
        Private Const BUTTON_TEXT_Skip As String = "&Skip"
        Private Const BUTTON_TEXT_Back As String = "&Back"


        Private Const ATTRIBUTE_Type As String = "Type"

        ''' <summary>
        ''' Plain string keys, compared by exact text. For example, MESSAGE_InvalidRequestDocumen
        ''' holds exactly the text after its final underscore, so a key differing by one character
        ''' would not match.
        ''' </summary>
        Private Const MESSAGE_CUSTOMER_Exist As String = "CustomerExist"
        Private Const MESSAGE_CUSTOMER_NotExist As String = "CustomerNotExist"

        Private Const MESSAGE_VerificationRequired As String = "VerificationRequired"
        Private Const MESSAGE_VerificationMismatch As String = "VerificationMismatch"
        Private Const MESSAGE_WrongRequestVersion As String = "WrongRequestVersion"
        Private Const MESSAGE_InvalidComputerInfo As String = "InvalidComputerInfo"
        Private Const MESSAGE_InvalidGeneralInfo As String = "InvalidGeneralInfo"
        Private Const MESSAGE_InvalidEmailAddress As String = "InvalidEmailAddress"
        Private Const MESSAGE_InvalidStreetAddress As String = "InvalidStreetAddress"
        Private Const MESSAGE_InvalidPhoneNumber As String = "InvalidPhoneNumber"
        Private Const MESSAGE_InvalidRequestDocumen As String = "InvalidRequestDocumen"
        Private Const MESSAGE_LicenseExist As String = "LicenseExist"
#End Region

        ''' <summary>
        ''' Built once per instance from Application.ProductName. For example, a product named Foo
        ''' gives Foo.chm, with no folder part in the name.
        ''' </summary>
        Private PATH_HelpFile As String = Application.ProductName & ".chm"
        Private _LicenseState As String

        Private _RegistrationDataXml As XmlDocument
        Private _CodeDataXml As XmlDocument
        Private _LicenseXml As XmlDocument
        Private _RegistrationSuccess As RegistrationSuccessState
        Private _License As LicenseManager
        ''' <summary>
        ''' These text fields start as String.Empty rather than Nothing, so they can be compared or
        ''' concatenated before any response has filled them. The Boolean flags start as False.
        ''' </summary>
        Private _MessageType As String = String.Empty
        Private _LicenseCode As String = String.Empty
        Private _CodeSame As Boolean = False
        Private _Response As String = String.Empty
        Private _VerificationId As String = String.Empty
        Private _CustomerId As String = String.Empty
        Private _VerificationRequired As Boolean = False
        Private _RegistrationState As WMSmartApplicationContext.RegistrationState

        Private _CountriesTable As DataTable
        Private _RegionsTable As DataTable

        ''' <summary>
        ''' Both counters start at zero and the temp-license flag starts at False for each new pane,
        ''' whereas _RemainingDays starts at 1.
        ''' </summary>
        Private _SubmitClickCounter As Integer = 0
        Private _ActivateClickCounter As Integer = 0
        Private _TempLicenseAlreadyCreated As Boolean = False
        Private _RemainingDays As Integer = 1

#Region " controls "
        Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents Panel2 As System.Windows.Forms.Panel
        Friend WithEvents Label6 As System.Windows.Forms.Label
        Friend WithEvents Label18 As System.Windows.Forms.Label
        Friend WithEvents Label19 As System.Windows.Forms.Label
        Friend WithEvents Label20 As System.Windows.Forms.Label
        Friend WithEvents Panel3 As System.Windows.Forms.Panel
        Friend WithEvents Panel4 As System.Windows.Forms.Panel
        Friend WithEvents WaitingPictureBox As System.Windows.Forms.PictureBox
        Friend WithEvents HelpLinkLabel As System.Windows.Forms.LinkLabel
        Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region

        ''' <summary>
        ''' In Visual Basic, field initializers such as PATH_HelpFile and the String.Empty defaults
        ''' run after the base constructor and before InitializeComponent. They are therefore
        ''' already set when the controls are built.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Releases the container first, then calls the base Dispose for both true and false values
        ''' of disposing. This way the base cleanup runs even when no container exists or the call
        ''' comes from finalization.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
