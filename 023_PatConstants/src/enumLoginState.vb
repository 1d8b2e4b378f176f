''' <summary>
''' Names two login states, with logged out as 0 and logged in as 1.
''' </summary>
Public Enum enumLoginState
    loggedOut = 0
    loggedIn = 1
End Enum
