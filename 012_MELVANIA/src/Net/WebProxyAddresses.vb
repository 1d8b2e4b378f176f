' Holds per-scheme proxy addresses and parses them from text such as "host:port" or
' "http=host:port;https=host:port". TryParse runs the TextParser regex and routes each match to
' the Http or Secure slot by its "name=" prefix, and ToString writes the same style back. Socks is
' neither parsed nor returned by GetProxy.
Option Strict Off

Imports System.Text
Imports System.Text.RegularExpressions
Imports MELVANIA.Text


Namespace Net

  Public Class WebProxyAddresses

    Public Sub New()
    End Sub

#Region "Http"

    Public Property Http As WebAddress

#End Region

#Region "Secure"

    Public Property [Secure] As WebAddress

#End Region

#Region "Socks"

    Public Property Socks As WebAddress

#End Region

    Public Function GetProxy(destination As Uri) As WebAddress
      If IsNothing(destination) Then Return Nothing

      ' The destination is compared with the Secure address's own scheme, so Secure is chosen only
      ' when that scheme is set and equal to the destination's. A Nothing Secure falls through to
      ' Http.
      If String.Equals(destination.Scheme, Me.Secure?.Scheme, StringComparison.OrdinalIgnoreCase) Then
        Return Me.Secure

      Else
        Return Me.Http
      End If
    End Function


#Region "ToString"

    Public Overrides Function ToString() As String
      Dim addresses As Dictionary(Of String, WebAddress) = New Dictionary(Of String, WebAddress)

      MELVANIA.Core.Collections.Dictionary.AddIfValueIsNotNothing(addresses, MELVANIA.Net.Schemes.Http, Me.Http)
      MELVANIA.Core.Collections.Dictionary.AddIfValueIsNotNothing(addresses, MELVANIA.Net.Schemes.Https, Me.Secure)
      MELVANIA.Core.Collections.Dictionary.AddIfValueIsNotNothing(addresses, MELVANIA.Net.Schemes.Socks, Me.Socks)

      ' A single address is printed without its scheme only when it is the Http one, for example
      ' "proxy:8080". Several addresses give "http=...;https=...", each printed with its scheme.
      Select Case addresses.Count
        Case 0
          Return String.Empty

        Case 1
          Dim item As WebAddress = addresses.First.Value

          Return item.ToString((item Is Me.Http))


        Case Else
          Return String.Join(";", addresses.Select(Function(item) String.Format("{0}={1}", item.Key, item.Value.ToString)))
      End Select
    End Function

#End Region


#Region "TextParser"

    Private NotInheritable Class TextParser

      Friend Const ContextGroup As String = "context"

      Friend Const AddressDelimiterGroup As String = "addressDelimiter"

      ''' <summary>
      ''' An optional "name=" prefix captured together with its "=", then AddressPattern, then an
      ''' optional ";" separator. "http=a:1;https=b:2" therefore yields two matches.
      ''' </summary>
      Friend Shared RegulareExpression As String = String.Format("(?<{0}>[a-z0-9]+=)?{1}(?<{2}>\;)?", ContextGroup, WebAddress.RegularExpressions.AddressPattern, AddressDelimiterGroup)


      Private Sub New()
      End Sub


      Public Shared Function GetMatches(value As String) As MatchCollection
        Dim options As RegexOptions = RegexOptions.IgnoreCase
        Return Regex.Matches(value, RegulareExpression, options)
      End Function


      Friend Shared Function ParseWebProxyAddress(regexMatch As Match) As WebAddress
        Dim hostValue As String = String.Empty

        If MELVANIA.Text.RegularExpressions.Group.TryGetValue(regexMatch, WebAddress.RegularExpressions.Groups.Host, hostValue) Then
          Dim portValue As Integer? = CTypeDynamic(Of Integer?)(MELVANIA.Text.RegularExpressions.Group.GetValueIfSucceeded(regexMatch.Groups(WebAddress.RegularExpressions.Groups.Port)))


          Return New WebAddress(MELVANIA.Text.RegularExpressions.Group.GetValueIfSucceeded(regexMatch.Groups(WebAddress.RegularExpressions.Groups.Protocol)), hostValue, portValue)

        Else
          Return Nothing
        End If
      End Function

    End Class

#End Region

#Region "TryParse"

    Public Shared Function TryParse(value As String, ByRef result As WebProxyAddresses) As Boolean
      Try
        Dim globalWebAddress As WebAddress = Nothing
        Dim secureWebAddress As WebAddress = Nothing

        For Each regexMatch As Match In TextParser.GetMatches(value)
          If regexMatch.Success Then
            Dim context As String = String.Empty

            ' A match without a prefix fills the Http slot. Prefixes other than "http=" and
            ' "https=", such as "socks=", are ignored.
            If MELVANIA.Text.RegularExpressions.Group.TryGetValue(regexMatch, "context", context) Then
              If String.Equals(context, Schemes.Http & "="c) Then
                ' A later match for the same slot overwrites an earlier one, so the last one wins.
                globalWebAddress = TextParser.ParseWebProxyAddress(regexMatch)

              ElseIf String.Equals(context, Schemes.Https & "="c) Then
                secureWebAddress = TextParser.ParseWebProxyAddress(regexMatch)
              End If

            Else
              globalWebAddress = TextParser.ParseWebProxyAddress(regexMatch)
            End If
          End If
        Next

        ' At least one slot must be filled. Text holding only ignored or unparsable entries
        ' returns False and leaves result unchanged.
        If (Not IsNothing(globalWebAddress)) OrElse (Not IsNothing(secureWebAddress)) Then
          result = New WebProxyAddresses With {.Http = globalWebAddress, .Secure = secureWebAddress}
          Return True

        Else
          Return False
        End If

      Catch ex As ArgumentNullException
        MELVANIA.Diagnostics.Logging.Logger.Log(ex, MELVANIA.Diagnostics.Logging.LogLevel.Error, NameOf(WebProxyAddresses), NameOf(WebProxyAddresses.TryParse))
        Return False
      End Try
    End Function

#End Region

  End Class

End Namespace
