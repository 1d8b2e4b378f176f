''' <summary>
''' The version of the running application, sent to the server when a connector is asked to
''' (<see cref="Connector.UseVersionOnThinClientCreation"/>).
''' </summary>
Friend NotInheritable Class VersionInfo

    Friend Shared ReadOnly Property Info As New VersionInfo()

    Private Sub New()
        Dim assembly = If(System.Reflection.Assembly.GetEntryAssembly(), GetType(VersionInfo).Assembly)
        VersionInfo = assembly.GetName().Version?.ToString()
    End Sub

    Friend ReadOnly Property VersionInfo As String

End Class
