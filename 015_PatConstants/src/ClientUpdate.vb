Public Class ClientUpdate
    Public Const csRRItemName As String = "ClientXml"

    'Server-Data
    Public Const csServerRelativeXMLPath As String = "ClientSetup/Client.xml"      ' Dies wird Relativ zu NETZWERK.PATENTORGADMIN.ADRESSE ermittelt

    ''' <summary> Pfad zur Downloadadresse des spezifischen ClientXML auf dem Server, welches die Versionsnummer und Mandatory-Einträge enthält</summary>
    Public Const csXMLPathToSpecClientXML = "XMLPath"

    ''' <summary> Client-Info </summary>
    Public Const csDownloadUrl = "url"
    ''' <summary>
    ''' Lowercase names; XML names are case-sensitive, so Mandatory or RunAsAdmin would not match.
    ''' </summary>
    Public Const csMandatory = "mandatory"
    Public Const csMandatoryMode = "mode"
    Public Const csRunAsAdmin = "runasadmin"


    ''' <summary>
    ''' Slash-separated element paths that end at item elements, one path per client kind.
    ''' </summary>
    Public Const csSmartClientPath As String = "Clients/SmartClient/item"
    Public Const csSmartClientXMLFileName As String = "SmartClientUpdate.xml"
    Public Const csRichClientPath As String = "Clients/RichClient/item"
    Public Const csRichClientXMLFileName As String = "RichClientUpdate.xml"
End Class
