Option Strict On
Imports PatConstantsClt
Imports co = PatConstants

''' <summary>Provides a proxy for login and logout, and supplies some login related information's.</summary>
''' <remarks>The login provider represents the proxy for invoking login and logout</remarks>
Partial Public Interface ILoginProvider
    ''' <summary>Returns the last login status code code</summary>
    ReadOnly Property LastLoginResultCode() As Int16

    ''' <summary>Returns the last login message</summary>
    ReadOnly Property LastLoginMessage() As String

    ''' <summary>Returns if the user is already authenticated or not.</summary>
    ReadOnly Property IsAuthenticated() As Boolean

    ''' <summary>ExecuteSingleSignOn Executes the SingleSignOn Process by reading of the actual USER and DOMAIN Name under WindowsNT.</summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Function ExecuteSingleSignOn(ByVal uid As String) As Boolean

    ''' <summary>Does the login for the given password.</summary>
    ''' <param name="password">The password</param>
    ''' <returns>Boolean</returns>
    ''' <remarks>Do login</remarks>
    Function SvcLogin(ByVal daysMax As Integer, ByVal uid As String, ByVal cryptPwd As String,
                      ByVal language As String) As Boolean

    ''' <summary>Invokes the server login shell by checking the atached smartcard.</summary>
    ''' <remarks>Login with SC</remarks>
    Function LoginWithSC() As Boolean

    ''' <summary>Performs the logout process</summary>
    ''' <remarks>Do logout</remarks>
    Sub SvcLogout(ByVal uid As String)

    ''' <summary>Changes the password for the given uid</summary>
    ''' <param name="uid">The user ID</param>
    ''' <param name="oldPassword">Old password</param>
    ''' <param name="newPassword1">New password</param>
    ''' <param name="newPassword2">New password repeated</param>
    ''' <returns>Boolean</returns>
    ''' <remarks>Do Changepassword</remarks>
    Function SvcChangePassword(ByVal uid As String, ByVal oldPassword As String, ByVal newPassword1 As String,
                           ByVal newPassword2 As String) As Boolean

    ''' <summary>Method to check first time registration to PAT server</summary>
    ''' <param name="uid">The user ID</param>
    Function SvcCheckRegistration(ByVal uid As String) As Boolean

    ''' <summary>Changes the password for the given uid</summary>
    ''' <param name="uid">The user ID</param>
    ''' <param name="password">The new password</param>
    ''' <remarks>set password</remarks>
    Function SvcSetUserPassword(ByVal uid As String, ByVal password As String) As Boolean

    ''' <summary>
    ''' Takes only the uid. Unlike SvcCheckUserPassword, it needs no password and no daysMax.
    ''' </summary>
    Function IsDefaultPassword(ByVal uid As String) As Boolean

#Region "Password uid base methods as Test compare where the password are replaced by lock button."
    ''' <summary>Check the actual given password with the stored password for the given uid using certification process</summary>
    ''' <param name="daysMax">maximal number of weblogin directory to find</param>
    ''' <param name="uid">The user id</param>
    ''' <param name="cryptPwd">the crypted password to check</param>
    ''' <param name="language">The language current content</param>
    ''' <returns>True if the given password is the same as the stored password else false</returns>
    ''' <remarks>Do check webloginpassword on the uid</remarks>
    Function SvcCheckUserPassword(ByVal daysMax As Integer, ByVal uid As String, ByVal cryptPwd As String,
                                      ByVal language As String) As Boolean

    ''' <summary>Check the actual given password with the stored password for the PAT user.</summary>
    ''' <param name="daysMax">maximal number of weblogin directory to find</param>
    ''' <param name="inOldPW">the crypted password to check</param>
    ''' <returns>True if the given password is the same as the stored password else false</returns>
    ''' <remarks>Do check webloginpassword with the actual User</remarks>
    Function SvcCheckUserPassword(ByVal daysMax As Integer, ByVal inOldPW As String) As Boolean
    ''' <summary>Encrypt the a plain password under the PAT user folder and the an asigned AES Key</summary>
    ''' <param name="uid">The user id for encrypt password</param>
    ''' <param name="password">The password to encrypt</param>
    ''' <returns>The crypted password</returns>
    ''' <remarks>Do encrypt webloginpassword on the uid</remarks>
    Function SvcEncryptUserPassword(ByVal uid As String, ByVal password As String) As String

#End Region

#Region "Login shell"

    ''' <summary>define the description PDF document, which will be the first PDF document to display in the PDF INFO tool</summary>
    ''' <remarks></remarks>
    ReadOnly Property LoginShellDescriptionPDF(ByVal language As String) As Byte()

    ''' <summary>simple logon button on the login shell by pressing <ENTER></summary>
    ''' <remarks></remarks>
    Function LogonbyEnterKey() As Boolean

    ''' <summary>section of the login line to find different logon methods SmartCard, TAN or Password as visualisation point for state control  </summary>
    ''' <remarks></remarks>
    ReadOnly Property AuthenticationTyp() As co.enumAuthenticationTyp

#End Region

End Interface
