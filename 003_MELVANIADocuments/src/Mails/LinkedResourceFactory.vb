' Builds a LinkedResource from an IFile and returns Nothing when the file is not valid.
Imports MELVANIA.IO
Imports MELVANIA.IO.IFileExtensions

Namespace Mails

    Public Class LinkedResourceFactory
        Implements ILinkedResourceFactory

        Public Function Create([file] As IFile) As ILinkedResource Implements ILinkedResourceFactory.Create
            If Not [file].IsValid Then
                Return Nothing
            ElseIf [file].Stream IsNot Nothing Then
                Return New LinkedResource([file].Stream, [file].MimeType)
            Else
                Return New LinkedResource([file].Path, [file].MimeType)
            End If
        End Function

    End Class

End Namespace
