' Converts plain text into a SaveFormat by wrapping the input as a text/plain File and running it
' through DocumentConverter into a MemoryStream. The stream overloads rewind and return that
' stream, which the caller must dispose. The path overload copies it into a newly created
' destination file.
Imports MELVANIA.Documents.Saving
Imports MELVANIA.IO

Namespace Convert
Public Class Plain
    Public Function Convert(ByVal source As String, ByVal destination As String) As Boolean
        ' File.Create truncates an existing destination, and the destination's extension picks the
        ' save format.
        Using destinationStream As System.IO.Stream = System.IO.File.Create(destination)
            Using sourceStream As System.IO.Stream = Convert(source, SaveFormatConverter.ConvertFromPath(destination))
                sourceStream.CopyTo(destinationStream)
            End Using
        End Using
        ' Failures surface as exceptions, so the result is True whenever the method returns.
        Return True
    End Function

    Public Function Convert(ByVal stream As System.IO.Stream, ByVal saveFormat As SaveFormat) As System.IO.Stream
        Dim out As System.IO.MemoryStream = New System.IO.MemoryStream

        Using documentConverter As DocumentConverter = New DocumentConverter
            Using sourceFile As File = New File(stream, "text/plain")
                documentConverter.Convert(sourceFile, saveFormat, out)
            End Using
        End Using

        out.Position = 0
        Return out
    End Function

    Public Function Convert(ByVal path As String, ByVal saveFormat As SaveFormat) As System.IO.Stream
        Dim out As System.IO.MemoryStream = New System.IO.MemoryStream

        Using documentConverter As DocumentConverter = New DocumentConverter
            Using sourceFile As File = New File(path, "text/plain")
                documentConverter.Convert(sourceFile, saveFormat, out)
            End Using
        End Using

        out.Position = 0
        Return out
    End Function

    Public Function ConvertPlainText(ByVal content As String, ByVal saveFormat As SaveFormat) As System.IO.Stream
        ' The input stream can be disposed on return because the result already sits in a separate
        ' MemoryStream.
        Using plainStream As System.IO.Stream = IO.StreamFactory.CreateFromString(content)
            Return Convert(plainStream, saveFormat)
        End Using
    End Function
End Class
End Namespace
