''' <summary>
''' Folder names carry no path separator; combine them with a base path.
''' </summary>
Public Class PredefinedFolder

    ''' <summary> Enthält Packages (Verzeichnis für PKG-Dateien). </summary>
    Public Const csPackages As String = "PAK"
    ''' <summary> Enthält XSLT-Templates, Mail/Fax-Templates (Verzeichnis für TPL-Dateien) </summary>
    Public Const csTemplates As String = "TPL"

End Class
