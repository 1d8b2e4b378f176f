Namespace Utils.FileType
    Partial Friend Class [ZIP]
        Partial Private Class ZipFile
            Partial Public Class ZipItem

                ''' <summary>
                ''' Wraps one entry of the archive reader (an object with Name, FolderFlag and GetStream).
                ''' </summary>
                Friend Sub New(obj As Object)
                    zipObject = obj
                End Sub

                ''' <summary>
                ''' The depth of the item: the number of '/' in its name ("c.txt" 0, "a/c.txt" 1, folder "a/b/" 2).
                ''' Cached on the first read.
                ''' </summary>
                Friend ReadOnly Property Rank As Integer
                    Get
                        Dim itemName = Name
                        If _rank = -1 Then
                            _rank = If(itemName Is Nothing, 0, itemName.Count(Function(ch) ch = "/"c))
                        End If
                        Return _rank
                    End Get
                End Property

            End Class
        End Class
    End Class
End Namespace
