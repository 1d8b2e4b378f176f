' Fetches a document-type dataset through the connector and passes it to the DOVE DocumentType
' helpers, which apply it to one document or to a collection. Each public method checks its id and
' target, fetches through GetDocument or GetDocumentAsync (both request the same fixed context),
' and applies only a non-null dataset. The overloads without a CancellationToken pass Nothing,
' which Visual Basic turns into the default token, so those calls cannot be cancelled.
Imports PatConstants
Imports System.Threading
Imports MELVANIA.Data.P6

Namespace Contextual.P6
    Public Class DocumentType

        Public Shared Sub Apply(con As MELVANIA.Connect.Connector, id As String, item As MELVANIA.Data.P6.DOVE.IDocument)
            ' An empty or null id, or a null item, skips the request and leaves the item
            ' unchanged.
            If Not String.IsNullOrEmpty(id) AndAlso item IsNot Nothing Then
                Dim poDoc = GetDocument(con, id)

                If poDoc IsNot Nothing Then
                    MELVANIA.Data.P6.DOVE.DocumentType.Apply(item, poDoc)
                End If
            End If
        End Sub

        Public Shared Sub Apply(con As MELVANIA.Connect.Connector, id As String, items As IEnumerable(Of MELVANIA.Data.P6.DOVE.IDocument))
            If Not String.IsNullOrEmpty(id) AndAlso items IsNot Nothing Then
                Dim poDoc = GetDocument(con, id)

                If poDoc IsNot Nothing Then
                    MELVANIA.Data.P6.DOVE.DocumentType.Apply(items, poDoc)
                End If
            End If
        End Sub

        ''' <summary>
        ''' The sync and async fetches use the same context key, so a change to one belongs in the
        ''' other too.
        ''' </summary>
        Private Shared Function GetDocument(con As MELVANIA.Connect.Connector, id As String) As DataSet
            Return con.GetDocument(MELVANIA.Connect.Contextual.P6.Context.GetContext("K566"), id)
        End Function

        Public Shared Async Function ApplyAsync(con As MELVANIA.Connect.Connector, id As String, item As MELVANIA.Data.P6.DOVE.IDocument) As Task(Of MELVANIA.Data.P6.DOVE.IDocumentType)
            Return Await ApplyAsync(con, id, item, Nothing)
        End Function

        Public Shared Async Function ApplyAsync(con As MELVANIA.Connect.Connector, id As String, item As MELVANIA.Data.P6.DOVE.IDocument, ct As CancellationToken) As Task(Of MELVANIA.Data.P6.DOVE.IDocumentType)
            If Not String.IsNullOrEmpty(id) AndAlso item IsNot Nothing Then
                Dim poDoc As DataSet
                Try
                    poDoc = Await GetDocumentAsync(con, id, ct)
                Catch ex As ResponseException
                    ' Only a ResponseException clears the item's document type before rethrowing,
                    ' so the item keeps no earlier value after that failure; other exceptions
                    ' leave the item untouched.
                    item.DocumentType.Value = Nothing
                    Throw
                End Try

                If poDoc IsNot Nothing Then
                    ' The type is built from the same dataset and returned to the caller. Nothing
                    ' is returned when the id or item is missing or no dataset arrived.
                    Dim dt = MELVANIA.Data.P6.DOVE.DocumentType.Create(poDoc)
                    MELVANIA.Data.P6.DOVE.DocumentType.Apply(item, poDoc)

                    Return dt
                End If
            End If
            Return Nothing
        End Function

        Public Shared Async Function ApplyAsync(con As MELVANIA.Connect.Connector, id As String, items As IEnumerable(Of MELVANIA.Data.P6.DOVE.IDocument)) As Task
            Await ApplyAsync(con, id, items, Nothing)
        End Function

        Public Shared Async Function ApplyAsync(con As MELVANIA.Connect.Connector, id As String, items As IEnumerable(Of MELVANIA.Data.P6.DOVE.IDocument), ct As CancellationToken) As Task
            If Not String.IsNullOrEmpty(id) AndAlso items IsNot Nothing Then
                ' Unlike the single-item overload, a failed fetch here is not caught, so no item
                ' in the collection is altered before the exception reaches the caller.
                Dim poDoc = Await GetDocumentAsync(con, id, ct)

                If poDoc IsNot Nothing Then
                    MELVANIA.Data.P6.DOVE.DocumentType.Apply(items, poDoc)
                End If
            End If
        End Function

        Private Shared Async Function GetDocumentAsync(con As MELVANIA.Connect.Connector, id As String, ct As CancellationToken) As Task(Of DataSet)
            Return Await con.GetDocumentAsync(MELVANIA.Connect.Contextual.P6.Context.GetContext("K566"), id, ct)
        End Function

    End Class
End Namespace
