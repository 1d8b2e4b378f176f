Imports Xunit

Public Class CompilerServiceTests

    <Fact>
    Public Sub Permission_WritesItsAttributeArguments()
        Dim permission As New Evrenex.CompilerService.SecurityPermission()
        permission.UnmanagedCode = True
        permission.Execution = DBNull.Value
        Dim arguments As String = permission.GetConstructorParameters()
        Assert.StartsWith("System.Security.Permissions.SecurityAction.RequestRefuse, ", arguments)
        Assert.Contains("UnmanagedCode:=True", arguments)
        Assert.Contains("Assertion:=False", arguments)
        Assert.DoesNotContain("Execution", arguments)

        Dim fileIO As New Lib04.CompilerService.FileIOPermission()
        fileIO.Action = Security.Permissions.SecurityAction.RequestMinimum
        Assert.Equal("System.Security.Permissions.SecurityAction.RequestMinimum, Unrestricted:=True", fileIO.GetConstructorParameters())
    End Sub

End Class
