''' <summary>
''' File-backed document contract on top of IDocument: local file name, short name and existence, a
''' subtype, and a server file name, subtype and subdirectory with an equality check against another
''' such triple. It also covers stored state and saving, a read stream, a temporary flag and an
''' XdocId. GetSafePath serves displays that must not overwrite the file permanently, and most
''' members sit in a region marked obsolete.
''' </summary>
Public Interface IFileDocument
    Inherits IDocument

    ''' <summary>
    ''' Sollte bei allen Anzeige-Funktionen verwendet werden, bei denen die defaultUsage=false angegeben ist (Datei soll nicht dauerhaft überschrieben werden)
    ''' </summary>
    ReadOnly Property GetSafePath() As String

#Region "OBSOLETE (alte Dateiverwaltung)"

    Property Loading() As Boolean

#Region "EA-Download-Stuff"
    Property DownloadCommand() As CmdBase.BaseCommand
#End Region

    Property Bookmarks() As System.Xml.XmlDocument
    Property Passages() As DataTable

#Region "Datei-Owner-Eigenschaften"

    Property FileName() As String
    ReadOnly Property ShortFileName() As String
    ReadOnly Property FileExists() As Boolean

    Property FileSubType() As String

#End Region

#Region "Server-Link-Eigenschaft"
    Property ServerFileName() As String
    Property ServerFileSubType() As String
    Property ServerSubDir() As String
    Function EqualsServerFile(ByVal serverFilename As String, ByVal serverFileSubType As String, ByVal serverSubDir As String) As Boolean
#End Region
#End Region

#Region "Bearbeitungsstatus"
    Property Stored() As Boolean
    Sub SaveFile(ByVal bHidden As Boolean)
#End Region

    ReadOnly Property ReadFileStream As System.IO.FileStream

    Property IsTemporaryFile() As Boolean
    Property XdocId As String

End Interface
