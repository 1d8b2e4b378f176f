' Runs the DalteVik word-document linearizer over a stream. Each method loads the input into a
' document, applies one transformation and saves into a new MemoryStream, which it returns to the
' caller.
Imports MELVANIA.IO

Namespace Manipulation
Public Class Word

    Public Shared Function RemoveEmptyLines(stream As System.IO.Stream) As System.IO.Stream
        Dim res As New System.IO.MemoryStream
        Using wordDocument As New DalteVik.Words.Document
            wordDocument.Load(stream)
            DalteVik.Words.DocumentLinearizer.RemoveEmptyLines(wordDocument)
            wordDocument.Save(res)
        End Using
        Return res
    End Function

    Public Shared Function Linearize(stream As System.IO.Stream) As System.IO.Stream
        Dim res As New System.IO.MemoryStream
        Using wordDocument As New DalteVik.Words.Document
            wordDocument.Load(stream)
            DalteVik.Words.DocumentLinearizer.Linearize(wordDocument)
            wordDocument.Save(res)
        End Using
        Return res
    End Function
End Class
End Namespace
