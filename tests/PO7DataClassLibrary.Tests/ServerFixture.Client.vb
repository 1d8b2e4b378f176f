Imports System.IO
Imports MELVANIA.Connect

''' <summary>Helpers of the program's tests on the shared server fixture.</summary>
Partial Public Class ServerFixture

    ''' <summary>Logs in as the program does (saved settings, ClientLogin) with the client settings of Int01Clt loaded.</summary>
    Public Function Login() As Connector
        Dim folder = Path.Combine(DataFolder, "client")
        ClientSettings.Load(folder)
        Dim client As New ClientLogin(folder)
        client.SaveSettings("127.0.0.1", Port, Firm, User, Password)
        Return client.Connect(Nothing)
    End Function

End Class
