' Key strings of a PDF file specification dictionary, including the Unicode file name and the
' associated-file relationship.
Namespace Pdf
    Public NotInheritable Class FileSpecificationDictionaryKeys
        Public Const FileName As String = "F"
        Public Const FileNameUnicode As String = "UF"
        Public Const Description As String = "Desc"
        Public Const Relation As String = "AFRelationship"
        Public Const FileSystem As String = "FS"
    End Class
End Namespace
