''' <summary>
''' No value has a leading dot, so callers add it: "name." &amp; csWordDocument gives name.Doc.
''' </summary>
Public Class FileExtensions
    ''' <summary>
    ''' Alle Dateien
    ''' </summary>
    Public Const csAnyFile As String = "*"

    ''' <summary>
    ''' Extension für Binärdateien, z.B. MS-Word-Dokument etc.
    ''' </summary>
    Public Const csBinaryFile As String = "bin.PO"

    ''' <summary>
    ''' Extension für Word-Dokumente
    ''' </summary>
    Public Const csWordDocument As String = "Doc"
End Class
