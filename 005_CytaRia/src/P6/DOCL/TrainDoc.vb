Namespace P6.DOCL


    Public Class TrainDoc

        Public Sub New()

        End Sub

        Public Property Path As String
        Public Sub New(path As String)

            ' EndsWith here is case-sensitive, so "x.PDF" is rejected, and ".docx" fails too
            ' because it does not end in ".doc".
            If (path.EndsWith(".pdf") OrElse path.EndsWith(".txt") OrElse path.EndsWith(".doc")) = False Then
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
                _fileinfo = value
                ' Dir is the name of the immediate parent folder, e.g. "C:\Akten\Marken\a.pdf"
                ' gives "Marken"; assigning Nothing throws.
                Me.Dir = value.Directory.Name
            End Set
        End Property

        Public Property Dir As String

        Public Sub Print()
            Debug.WriteLine("'" & Filename & "' in Ordner '" & Dir & "'")
        End Sub
    End Class

End Namespace
