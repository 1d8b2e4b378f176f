' Thin static wrapper over the Aspose.Words hyphenation dictionary registry, keyed by language
' name.
Imports System.Diagnostics.CodeAnalysis
Imports System.IO

Namespace Words
    Public Class Dictionary
        Public Shared Function Contains(language As String) As Boolean
            Return Aspose.Words.Hyphenation.IsDictionaryRegistered(language)
        End Function

        Public Shared Sub Add(language As String, dictionary As Stream)
            ' The registry is static, so a registration affects all later hyphenation in the
            ' process.
            Aspose.Words.Hyphenation.RegisterDictionary(language, dictionary)
        End Sub

        Public Shared Sub Remove(language As String)
            Aspose.Words.Hyphenation.UnregisterDictionary(language)
        End Sub
    End Class
End Namespace
