Imports System.IO
Imports MELVANIA.Documents.ModiHlp.Status

Namespace ModiHlp.Collection

    Partial Public Class DocumentItem

        ''' <summary>
        ''' An item at position index for the file fn, with the status (and its message) it starts with.
        ''' </summary>
        Friend Sub New(ByVal index As Integer, ByVal fn As String, ByVal fs As Attribute)
            _index = index
            _fileInfo = New FileInfo(fn)
            Modify(fs)
        End Sub

    End Class

End Namespace
