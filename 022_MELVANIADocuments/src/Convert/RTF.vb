' Converts RTF input the same way: it wraps the input as a text/rtf File and runs
' DocumentConverter into a MemoryStream. That stream is rewound and handed to the caller to
' dispose. The two-path overload writes the result into a newly created, truncated output file,
' whose extension picks the format.
Imports MELVANIA.Documents.Saving
Imports MELVANIA.IO

Namespace Convert
Public Class RTF
    Public Function Convert(ByVal inPath As String, ByVal outPath As String) As Boolean
        Using destinationStream As System.IO.Stream = System.IO.File.Create(outPath)
            ' outPath decides the target format, and inPath is read as RTF.
            Using source As System.IO.Stream = Convert(inPath, SaveFormatConverter.ConvertFromPath(outPath))
                source.CopyTo(destinationStream)
            End Using
        End Using
        Return True
    End Function

    Public Function Convert(ByVal stream As System.IO.Stream, ByVal saveFormat As SaveFormat) As System.IO.Stream
        Dim out As System.IO.MemoryStream = New System.IO.MemoryStream

        Using documentConverter As DocumentConverter = New DocumentConverter
            Using sourceFile As File = New File(stream, "text/rtf")
                documentConverter.Convert(sourceFile, saveFormat, out)
            End Using
        End Using

        ' Rewinds so the caller reads the converted content from the start.
        out.Position = 0
        Return out
    End Function

    Public Function Convert(ByVal path As String, ByVal saveFormat As SaveFormat) As System.IO.Stream
        Dim out As System.IO.MemoryStream = New System.IO.MemoryStream

        Using documentConverter As DocumentConverter = New DocumentConverter
            Using sourceFile As File = New File(path, "text/rtf")
                documentConverter.Convert(sourceFile, saveFormat, out)
            End Using
        End Using

        out.Position = 0
        Return out
    End Function
End Class
End Namespace
