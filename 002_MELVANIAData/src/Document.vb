''' <summary>
''' Holds a document's source, context, id and description as settable IDocument properties; the
''' public constructors set context and id, the three-argument one also sets source, and Description
''' is never set by them.
''' </summary>
Public Class Document
    Implements IDocument

    Protected Sub New(context As String)
        Me.Context = context
    End Sub

    Public Sub New(context As String, id As String)
        Me.New(context)
        Me.Id = id
    End Sub

    Public Sub New(source As String, context As String, id As String)
        Me.New(context)
        Me.Id = id
        Me.Source = source
    End Sub

    Public Property Source As String Implements IDocument.Source
    Public Property Context As String Implements IDocument.Context
    Public Property Id As String Implements IDocument.Id
    Public Property Description As String Implements IDocument.Description
End Class
