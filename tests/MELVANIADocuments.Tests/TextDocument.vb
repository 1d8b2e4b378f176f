Imports MELVANIA.Documents
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Saving

''' <summary>
''' A plain-text document: the smallest DocumentBase a test can load and save.
''' </summary>
Public Class TextDocument
    Inherits DocumentBase(Of String)

    Protected Overrides Function LoadDocument(path As String, loadOptions As ILoadOptions) As String
        Return File.ReadAllText(path)
    End Function

    Protected Overrides Function LoadDocument(stream As Stream, loadOptions As ILoadOptions) As String
        Return New StreamReader(stream).ReadToEnd()
    End Function

    Public Overrides Sub Save(path As String, saveOptions As ISaveOptions)
        Save(saveOptions, Sub(x) File.WriteAllText(path, Document))
    End Sub

    Public Overrides Sub Save(stream As Stream, saveOptions As ISaveOptions)
        Save(saveOptions, Sub(x)
                              Dim writer As New StreamWriter(stream)
                              writer.Write(Document)
                              writer.Flush()
                          End Sub)
    End Sub

    Public ReadOnly Property Text As String
        Get
            Return Document
        End Get
    End Property
End Class

Public Class OtherDocument
    Inherits TextDocument
End Class

Namespace Plain
    ''' <summary>
    ''' A document whose namespace names the generic type Plain, as DalteVik's documents name theirs.
    ''' </summary>
    Public Class PlainDocument
        Inherits TextDocument
    End Class
End Namespace
