' Key strings of a PDF embedded-file parameter dictionary; note that Length maps to the key Size.
Namespace Pdf
    Public NotInheritable Class EmbeddedFilePrameterDictionaryKeys
        Public Const Length As String = "Size"
        Public Const Created As String = "CreationDate"
        Public Const Modified As String = "ModDate"
        Public Const CheckSum As String = "CheckSum"
    End Class
End Namespace
