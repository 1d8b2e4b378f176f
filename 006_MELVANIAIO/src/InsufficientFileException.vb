''' <summary>
''' Thrown when a file has neither content nor an existing path.
''' </summary>
Public Class InsufficientFileException
    Inherits PathException

    Public Sub New(file As IFile)
        MyBase.New("The file has neither content nor an existing path.", If(file Is Nothing, Nothing, IO.File.GetPath(file)))
    End Sub

End Class
