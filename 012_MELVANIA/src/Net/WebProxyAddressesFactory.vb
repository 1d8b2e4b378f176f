' Builds WebProxyAddresses that hold only an Http address, either from a Uri through
' WebAddressFactory or from a host and optional port with the http scheme.
Option Strict On

Namespace Net

  Public NotInheritable Class WebProxyAddressesFactory

    Private Sub New()
    End Sub

    Public Shared Function Create(uri As Uri) As WebProxyAddresses
      Return New WebProxyAddresses With {.Http = WebAddressFactory.CreateByUri(uri)}
    End Function

    Public Shared Function Create(address As String, port? As Integer) As WebProxyAddresses
      Return New WebProxyAddresses With {.Http = New WebAddress(address, port)}
    End Function

  End Class

End Namespace
