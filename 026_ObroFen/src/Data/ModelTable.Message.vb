' Holds the error and validation texts stored per key in the table's Messages trie.
Option Explicit On

Imports PatConstants

Namespace Data
Partial Public Class ModelTable
    Friend Structure Message
        Public ErrorText As String
        Public ErrorTextEx As String
        Public ValidationMessage As String

        ''' <summary>
        ''' ErrorTextEx is not considered.
        ''' </summary>
        Public Function IsEmpty() As Boolean
            Return String.IsNullOrEmpty(ErrorText) AndAlso String.IsNullOrEmpty(ValidationMessage)
        End Function
    End Structure

End Class
End Namespace
