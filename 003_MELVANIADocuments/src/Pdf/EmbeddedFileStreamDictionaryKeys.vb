' Key strings for PDF embedded file streams; MimeType maps to Subtype, and the parameters sit
' under Params.
Namespace Pdf
    Public NotInheritable Class EmbeddedFileStreamDictionaryKeys
        Public Const DefaultKey As String = "EF"
        Public Const Type As String = "Type"
        Public Const MimeType As String = "Subtype"
        Public Const FileParameterDictionary As String = "Params"
    End Class
End Namespace
