' Creates save options for a given MIME type.
Namespace Saving

    Public Interface ISaveOptionsFactory

        Function Create(mimeType As String) As ISaveOptions

    End Interface

End Namespace
