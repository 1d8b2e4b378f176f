Namespace ContextSpecific
''' <summary>
''' Enthält Konstanten für Protokolle, die von DMS-Serversoftware, Dienstleistungen, usw. angeboten werden
''' </summary>
Public Class PRTC
  ''' <summary>
  ''' Public Const values are copied into calling code at compile time, so a changed string reaches
  ''' other assemblies only after they are rebuilt.
  ''' </summary>
  Public Const csFile As String = "file"
  Public Const csSvrFile As String = "svrFile"
  Public Const csHttpFile As String = "httpFile"
  Public Const csHttpsFile As String = "httpsFile"
  Public Const csFtpFile As String = "ftpFile"

  Public Const csDBOBJ As String = "dbObj"

  ''' <summary>
  ''' Protokollname für CMIS
  ''' </summary>
  Public Const csCMIS As String = "cmis"

  ''' <summary>
  ''' Protokollname für CMIS für AtomPub Protokoll
  ''' </summary>
  Public Const csCMISAtomPub As String = "cmisAtom"

  ''' <summary>
  ''' Protokollname für CMIS für Browser/JSON Protokoll
  ''' </summary>
  Public Const csCMISBrowser As String = "cmisJson"


  ''' <summary>
  ''' Protokollname für CMIS
  ''' </summary>
  Public Const csCMISJoined As String = "cmisJoined"

  ''' <summary>
  ''' Protokollname für CMIS für AtomPub Protokoll
  ''' </summary>
  Public Const csCMISJoinedAtomPub As String = "cmisJoinedAtom"

  ''' <summary>
  ''' Protokollname für CMIS für Browser/JSON Protokoll
  ''' </summary>
  Public Const csCMISJoinedBrowser As String = "cmisJoinedJson"

  ''' <summary>
  ''' Protokoll name for the WordPress Service
  ''' </summary>
  Public Const csWordPress As String = "wordPress"

  ''' <summary>
  ''' smtp, imap, pop3 and ldap, together with exchange, make up CompareProtocolOnlyProtocolls; aws,
  ''' xelogin and rabbitMQ are not in that list.
  ''' </summary>
  Public Const csSMTP As String = "smtp"
  Public Const csIMAP As String = "imap"
  Public Const csPOP3 As String = "pop3"
  Public Const csLDAP As String = "ldap"

  Public Const csAWS As String = "aws"
  Public Const csExchange As String = "exchange"

  Public Const csXElogin As String = "xelogin"

Public Const csRabbitMQ As String = "rabbitMQ"

  ''' <summary>
  ''' Contains constants of protocols used to compare protocols
  ''' </summary>
  Public Shared ReadOnly Property CompareProtocolOnlyProtocolls As String()
    Get
      ' A new array is built on every read, so a caller that changes the returned array does not
      ' affect other callers.
      Return New String() {csSMTP, csIMAP, csPOP3, csLDAP, csExchange}
    End Get
  End Property


  ''' <summary>
  ''' Provides constants for CMIS protocols
  ''' </summary>
  Public Class CMIS
    Private Shared _containsProtocolIncludeJoinedProtocols As HashSet(Of String)

    ''' <summary>
    ''' Retrieves an array with lower invariant names of CMIS protocols
    ''' </summary>
    Public Shared ReadOnly LowerProtocols As String() = New String() {PRTC.csCMIS.ToLowerInvariant(),
                                                                      PRTC.csCMISAtomPub.ToLowerInvariant(),
                                                                      PRTC.csCMISBrowser.ToLowerInvariant()}


    ''' <summary>
    ''' A <c>HashSet</c> with protocol names
    ''' </summary>
    Private Shared ReadOnly _protocols As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Retrieves an array of protocol names
    ''' </summary>
    ''' <remarks>Protocol names are <c>cmis, cmisAtom</c> and <c>cmisJson</c></remarks>
    Public Shared ReadOnly Protocols As String() = {PRTC.csCMIS,
                                                    PRTC.csCMISAtomPub,
                                                    PRTC.csCMISBrowser}

    ''' <summary>
    ''' Shared field initializers run before this body, so Protocols is already filled when it is
    ''' copied into the case-insensitive set; "CMISATOM" then matches "cmisAtom".
    ''' </summary>
    Shared Sub New()
      For i = 0 To Protocols.Length - 1
        _protocols.Add(Protocols(i))
      Next
    End Sub


    ''' <summary>
    ''' Returns <c>True</c> if <paramref name="protocol" /> is a CMIS protocol name or, if <paramref name="includeJoinedProtocols" />
    ''' equals <c>True</c>, a joined CMIS protocol name, otherwise <c>False</c>.
    ''' </summary>
    ''' <param name="protocol">Name of protocol to verifiy</param>
    ''' <param name="includeJoinedProtocols">
    '''  (Optional, Default = <c>True</c>) 
    '''  If <c>True</c>, the method also returns <c>True</c>, if <paramref name="protocol" />
    '''  points to a protocolname that represents a CMIS protocol for a system that represents both, a CMIS and classic
    '''  fileserver. So such a system acts in a joined manner. 
    ''' </param>
    ''' <returns><c>Boolean</c></returns>
    Public Shared Function ContainsProtocol(protocol As String, Optional includeJoinedProtocols As Boolean = True) As Boolean
      ' Null and empty names are never CMIS protocols.
      If String.IsNullOrEmpty(protocol) Then Return False

      ' With the default includeJoinedProtocols = True, "cmisJoinedJson" also returns True; pass
      ' False to accept only cmis, cmisAtom and cmisJson.
      Return _protocols.Contains(protocol) _
             OrElse (includeJoinedProtocols AndAlso Join.ContainsProtocol(protocol))
    End Function


    ''' <summary>
    ''' Provides constants for CMIS protocols in which the underlying systems also have classic file servers beside the operated server
    ''' with the CMIS service. For example OpenText Content Server.
    ''' </summary>
    ''' <remarks>Foreseen for CMIS within ScanShare</remarks>
    Public Class Join
      ''' <summary>
      ''' Holds mapping between CMIS protocol names and corresponding joined protocolnames
      ''' </summary>
      Private Shared _joinMapping As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From
      {
      {PRTC.csCMIS, PRTC.csCMISJoined},
      {PRTC.csCMISAtomPub, PRTC.csCMISJoinedAtomPub},
      {PRTC.csCMISBrowser, PRTC.csCMISJoinedBrowser}
      }


      ''' <summary>
      ''' Retrieves an array with lower invariant names of joined protocols
      ''' </summary>
      Public Shared ReadOnly LowerProtocols As String() = New String() {PRTC.csCMISJoined.ToLowerInvariant(),
                                                                        PRTC.csCMISJoinedAtomPub.ToLowerInvariant(),
                                                                        PRTC.csCMISJoinedBrowser.ToLowerInvariant()}


      ''' <summary>
      ''' A <c>HashSet</c> with protocol names
      ''' </summary>
      Private Shared ReadOnly _protocols As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

      ''' <summary>
      ''' Retrieves an array of joined protocol names
      ''' </summary>
      ''' <remarks>Joined protocol names are <c>cmisJoined, cmisJoinedAtom</c> and <c>cmisJoinedJson</c></remarks>
      Public Shared ReadOnly Protocols As String() = {PRTC.csCMISJoined,
                                                      PRTC.csCMISJoinedAtomPub,
                                                      PRTC.csCMISJoinedBrowser}

      ''' <summary>
      ''' Same setup as in CMIS: the initializers run first, then the joined names are copied into
      ''' the case-insensitive set.
      ''' </summary>
      Shared Sub New()
        For i = 0 To Protocols.Length - 1
          _protocols.Add(Protocols(i))
        Next
      End Sub


      ''' <summary>
      ''' Case-insensitive test for the joined names only; a plain name such as "cmis" returns
      ''' False.
      ''' </summary>
      Public Shared Function ContainsProtocol(protocol As String) As Boolean
        Return _protocols.Contains(protocol)
      End Function


      ''' <summary>
      ''' Maps a plain CMIS name to its joined name, ignoring case, so "CmisAtom" gives
      ''' "cmisJoinedAtom". Any other name, including one that is already joined, comes back
      ''' unchanged. Nothing is looked up as String.Empty because Dictionary rejects a null key, and
      ''' Nothing is returned.
      ''' </summary>
      Public Shared Function GetJoinedProtocolName(protocolName As String) As String
        Dim joinedProtocolName As String = Nothing

        Return If(_joinMapping.TryGetValue(If(protocolName, String.Empty), joinedProtocolName), joinedProtocolName, protocolName)
      End Function
    End Class
  End Class



  ''' <summary>
  ''' Gibt den passenden CMIS-Protokoll-Namen für den Verbund eines Dateisystems bzw. Servers mit einem CMIS-.System/-Service 
  ''' zurück
  ''' </summary>
  ''' <param name="protocolName">Das CMIS-Protokoll, das den CMIS-Dienst für eine nicht-CMIS-Anwendung bzw. ein -System repräsentiert</param>
  ''' <returns>Den passenden CMIS-Protokollnamen</returns>
  Public Shared Function GetJoinedProtocolName(protocolName As String) As String
    ' Delegates to CMIS.Join, so both entry points share one mapping.
    Return CMIS.Join.GetJoinedProtocolName(protocolName)
  End Function


End Class
End Namespace
