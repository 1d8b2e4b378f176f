' Extension methods that ask an ICredentials for its credential for an address under the Basic
' scheme name.
Imports System.Net
Imports System.Runtime.CompilerServices


Namespace Net

  Public Module ICredentialsExtensions

    <Extension()>
    Public Function GetBasicCredentials(credentials As ICredentials, address As String) As NetworkCredential
      ' A null or malformed string makes the Uri constructor throw before any credentials are
      ' queried.
      Return credentials.GetCredential(New Uri(address), AuthenticationSchemes.Basic.ToString)
    End Function

    <Extension()>
    Public Function GetBasicCredentials(credentials As ICredentials, address As Uri) As NetworkCredential
      Return credentials.GetCredential(address, AuthenticationSchemes.Basic.ToString)
    End Function

  End Module

End Namespace
