' Login part of the provider: firm change, reconnect with notification suppression, login state
' with change event, login firm and user-cancel flag.
Partial Public Interface ILoginProvider
    Sub ChangeFirm()
    Function ReConnect(ByVal suppressNotification As Boolean) As Boolean

    Property LoginState() As PatConstants.enumLoginState
    ReadOnly Property LoginFirm() As String

    Event LoginStateChanged(ByVal sender As Int01Clt.ILoginProvider, ByVal e As PatConstants.enumLoginState)

    Property LoginCanceledByUser() As Boolean
End Interface
