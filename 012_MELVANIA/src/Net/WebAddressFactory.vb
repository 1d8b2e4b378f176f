Option Strict On

Namespace Net

  ''' <summary>
  ''' WebAddress factory
  ''' </summary>
  Public NotInheritable Class WebAddressFactory

    ''' <summary>
    ''' Builds a WebAddress from a Uri's scheme, host and port; the private constructor leaves only
    ''' the shared factory method.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Function CreateByUri(uri As Uri) As WebAddress
      ' A missing Uri yields Nothing rather than an exception, so callers must check the result.
      If (IsNothing(uri)) Then Return Nothing

      ' Uri.Port fills in the scheme default when none is written, so an https Uri without a port
      ' gives 443.
      Return New WebAddress(uri.Scheme, uri.Host, uri.Port)
    End Function

  End Class

End Namespace
