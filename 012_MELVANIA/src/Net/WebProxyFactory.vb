' Creates configured WebProxy instances. AutomaticConfiguration stores a configuration address.
' Fixed wraps WebProxyAddresses given directly or built from a Uri or from a host and port. The
' overloads without credentials pass Nothing, and every Fixed overload ends in the one that sets
' ProxyType, Proxies and Credentials together.
Option Strict On

Imports System.Net


Namespace Net

  ''' <summary>
  ''' WebProxy factory
  ''' </summary>
  Public NotInheritable Class WebProxyFactory

    Private Sub New()
    End Sub

    Public Class AutomaticConfiguration

      Public Shared Function Create(address As String) As WebProxy
        ' AutomaticDiscoveryAddress has a Friend setter, so it can be set here but not by code
        ' outside this assembly.
        Return New WebProxy(WebProxyType.AutomaticConfiguration) With {.AutomaticDiscoveryAddress = address}
      End Function

    End Class

    Public NotInheritable Class Fixed

      Private Sub New()
      End Sub


      Public Shared Function Create(webProxyAddresses As WebProxyAddresses) As WebProxy
        Return Create(webProxyAddresses, Nothing)
      End Function

      Public Shared Function Create(webProxyAddresses As WebProxyAddresses, credentials As ICredentials) As WebProxy
        Return New WebProxy(WebProxyType.Fixed) With {.Proxies = webProxyAddresses, .Credentials = credentials}
      End Function


      Public Shared Function Create(uri As Uri) As WebProxy
        Return Create(uri, Nothing)
      End Function

      Public Shared Function Create(uri As Uri, credentials As ICredentials) As WebProxy
        Return Create(WebProxyAddressesFactory.Create(uri), credentials)
      End Function


      ''' <summary>
      ''' The port is a plain Integer here, so the resulting Http address always has a port.
      ''' </summary>
      Public Shared Function Create(address As String, port As Integer) As WebProxy
        Return Create(address, port, Nothing)
      End Function

      Public Shared Function Create(address As String, port As Integer, credentials As ICredentials) As WebProxy
        Return Create(WebProxyAddressesFactory.Create(address, port), credentials)
      End Function

    End Class

  End Class

End Namespace
