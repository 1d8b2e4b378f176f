Namespace Pdf

    Partial Public Class MergeItemErrorHandler(Of TMergeItem As MergerItem)

        ''' <summary>Records which file of the merge failed (path and MIME type) on the exception.</summary>
        Protected Overridable Sub ExtendExceptionData(item As TMergeItem, ex As Exception)
            If item Is Nothing OrElse ex Is Nothing Then Return
            ex.Data("MergeItem.Path") = item.Path
            ex.Data("MergeItem.MimeType") = item.MimeType
        End Sub

    End Class
End Namespace
