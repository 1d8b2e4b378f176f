Namespace OmniPageHlp.Collection

    Partial Public Class DocumentItem

        ''' <summary>
        ''' An item at position index for the file fn, with the status (and its message) it starts with.
        ''' </summary>
        Friend Sub New(ByVal index As Integer, ByVal fn As String, ByVal fs As Status.Attribute)
            _index = index
            _fileInfo = New System.IO.FileInfo(fn)
            Modify(fs)
        End Sub

    End Class

End Namespace
