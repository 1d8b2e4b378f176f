Namespace Requests
    ''' <summary>
    ''' Factory zum Erstellen von Requests
    ''' </summary>
    Public Class RequestFactory
        ''' <summary>
        ''' Used as the query-mode prefix when CreateListRequest is given only a context.
        ''' </summary>
        Public Const DefaultQueryMode As String = "~   "

        ''' <summary>
        ''' Erstellt einen Request mit dem gegeben Context und der ListKey einer ListDefinition.
        ''' </summary>
        Public Shared Function Create(context As String, listDefinition As String) As Request
            Return New Request With {.Context = context, .ListDefinition = listDefinition}
        End Function

        ''' <summary>
        ''' Erstellt einen Request basierend auf einer ListDefinition, dabei wird der key der ListDefinition verwendet,
        ''' </summary>
        ''' <param name="listDefinition">Die zu verwendene ListDefinition</param>
        ''' <returns>Request</returns>
        Public Shared Function CreateListRequest(listDefinition As IListDefinition) As Request
            ' Throws NullReferenceException when listDefinition is Nothing.
            Return CreateListRequest(listDefinition.Context, listDefinition.QueryMode, listDefinition.Number)
        End Function

        ''' <param name="context">Der Context</param>
        ''' <param name="queryMode">Der QueryMode</param>
        ''' <param name="number">Die Nummer der ListDefinition</param>
        Public Shared Function CreateListRequest(context As String, queryMode As String, number As Integer) As Request
            If number < 0 Then Throw New ArgumentOutOfRangeException("number", "Argument must be equal or greater than 0!")
            ' The key is queryMode, then the number padded to at least three digits, then context.
            ' For example, "Q", 7 and "P6.AKTE" give "Q007P6.AKTE", and 1234 stays "1234".
            Return New Request With {.Context = context, .ListDefinition = String.Format("{0}{1:D3}{2}", queryMode, number, context)}
        End Function

        ''' <param name="context">Der Context</param>
        ''' <param name="queryMode">Der QueryMode</param>
        Public Shared Function CreateListRequest(context As String, queryMode As String) As Request
            ' Uses list number 0.
            Return CreateListRequest(context, queryMode, 0)
        End Function

        ''' <param name="context">Der Context (aktuell immer ein Akten Typ, kann aber optional angegeben werden)</param>
        Public Shared Function CreateListRequest(context As String) As Request
            Return CreateListRequest(context, DefaultQueryMode)
        End Function

    End Class

End Namespace
