' Validates that a path ends in .pdf, .txt or .doc, then stores the path together with its file
' name, a FileInfo and the name of the containing folder. Print writes the file name and folder to
' debug output. The parameterless constructor leaves every property Nothing.
Namespace P6.DOCL


    Public Class TrainDoc

        Public Sub New()

        End Sub

        Public Property Path As String
        Public Sub New(path As String)

            ' EndsWith here ignores case, so "x.PDF" is accepted, but ".docx" fails
            ' because it does not end in ".doc".
            If (path.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase) OrElse path.EndsWith(".txt", StringComparison.OrdinalIgnoreCase) OrElse path.EndsWith(".doc", StringComparison.OrdinalIgnoreCase)) = False Then
                ' Any other extension stops construction here, before any property is set.
                Throw New Exception("Dateiendung wird nicht unterstützt, Unterstützung: .txt, .pdf, doc")
            End If

            Me.Path = path

            Me.Filename = IO.Path.GetFileName(path)
            Me.FileInfo = New IO.FileInfo(path)
            Me.Dir = Me.FileInfo.Directory.Name
        End Sub

        Public Property Filename As String

        Private _fileinfo As IO.FileInfo
        Public Property FileInfo As IO.FileInfo
            Get
                Return _fileinfo
            End Get
            Set(value As IO.FileInfo)
                ' Assigning FileInfo also replaces Dir with the new folder name, so the two never
                ' disagree. Assigning Nothing throws, because Directory is read from the value.
                _fileinfo = value
                Me.Dir = value.Directory.Name
            End Set
        End Property

        Public Property Dir As String

        Public Sub Print()
            Debug.WriteLine("'" & Filename & "' in Ordner '" & Dir & "'")
        End Sub
    End Class

End Namespace
