Imports PatConstants

Namespace Security
''' <summary>
''' Holds login credentials and related server feedback for one user of one firm.
''' </summary>
Public Class Identity

    Public Sub New()
    End Sub
    Public Sub New(firm As String, user As String, password As String, Optional cryptoMode As PatConstants.enumCryptoMode = enumCryptoMode.none)
        Me.CryptoMode = cryptoMode
        Me.Firm = firm : Me.Password = password : Me.User = user
    End Sub

    ''' <summary>
    ''' Defaults to no encryption when the parameterless constructor is used.
    ''' </summary>
    Public CryptoMode As enumCryptoMode = enumCryptoMode.none
    Public Firm As String
    Public Password As String
    Public User As String
    Public UserAlias As String
    ''' <summary>
    ''' Starts at Single.MinValue until a value is assigned.
    ''' </summary>
    Public PasswdExpiresInDays As Single = Single.MinValue
    Public NewPassword As String
    Public LastServerErrorMsg As String
    Public PasswordRule As String

    Public Sub AcceptPassword()
        ' An empty or Nothing NewPassword leaves the current password untouched.
        If NewPassword <> "" Then
            Password = NewPassword
            NewPassword = Nothing
        End If
    End Sub

    Public Overrides Function Equals(obj As Object) As Boolean
        Return TypeOf obj Is Identity AndAlso Equals(CType(obj, Identity))
    End Function

    Public Overloads Function Equals(obj As Identity) As Boolean
        ' Two identities are equal when CryptoMode, Firm, Password and User match. UserAlias,
        ' NewPassword and the other fields are ignored.
        Return obj IsNot Nothing AndAlso (obj Is Me OrElse (obj.CryptoMode = CryptoMode AndAlso obj.Firm = Firm AndAlso obj.Password = Password AndAlso obj.User = User))
    End Function
End Class
End Namespace
