' Raises a ContentStream as a ResponseException by forwarding it to the base constructor.
Imports Lib02.Communication.IO

Namespace File
    Public Class FileException
        Inherits ResponseException

        Public Sub New(contentStream As ContentStream)
            MyBase.New(contentStream)
        End Sub
    End Class
End Namespace
