Imports System.Security

''' <summary>Helpers of the MELVANIA.Connect tests on the shared server fixture.</summary>
Partial Public Class ServerFixture

    Public Shared Function Secure(text As String) As SecureString
        Return MELVANIA.Security.SecureString.ConvertToSecureString(text)
    End Function

    ''' <summary>Connection data of the seeded user admin of firm DEMO.</summary>
    Public Function Data(Optional password As String = "admin") As ConnectionData
        Return New ConnectionData("127.0.0.1", Port, New Identity("admin", Secure(password), "DEMO", "de-DE"))
    End Function

    Public Function Connected() As Connector
        Dim connector As New Connector(Data())
        connector.Connect()
        Return connector
    End Function

End Class
