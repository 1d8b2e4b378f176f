' Keeps the wrapped annotations of one page in step with the Aspose page's own annotation
' collection. ReadAnnotations fills the list from the page, while the AddItem, RemoveItem and
' ClearItems overrides mirror list changes onto the Aspose page.
Imports MELVANIA.Diagnostics.Logging

Namespace Pdf.Annotations
    Public Class AnnotationCollection
        Inherits MELVANIA.Documents.Pdf.Annotations.AnnotationCollection(Of Annotation, Page)

        Friend Sub New(page As Page)
            MyBase.New(page, False)
        End Sub

        Public Overrides Sub ReadAnnotations()
            For Each annotation In Page.NestedObject.Annotations
                Try
                    ' An annotation the factory cannot wrap is logged and skipped, so the
                    ' remaining annotations are still read.
                    Me.Items.Add(AnnotationFactory.Create(annotation, Page))
                Catch ex As Exception
                    ex.Log(NameOf(AnnotationCollection), NameOf(ReadAnnotations))
                End Try
            Next
        End Sub

        Public Sub AddLinkAnnotation(url As String, location As System.Drawing.Rectangle)
            Dim rect = Aspose.Pdf.Rectangle.FromRect(location)
            Dim annotation = New Aspose.Pdf.Annotations.LinkAnnotation(Page.NestedObject, rect)
            ' Border width 0 keeps the link rectangle invisible on the page.
            annotation.Border = New Aspose.Pdf.Annotations.Border(annotation) With {.Width = 0}
            annotation.Action = New Aspose.Pdf.Annotations.GoToURIAction(url)
            Me.Add(New LinkAnnotation(annotation, Page))
        End Sub

        Protected Overrides Sub AddItem(item As Annotation)
            Me.Page.NestedObject.Annotations.Add(item.Adapter)
        End Sub

        Protected Overrides Sub RemoveItem(item As Annotation)
            Me.Page.NestedObject.Annotations.Delete(item.Adapter)
        End Sub

        Protected Overrides Sub ClearItems()
            ' Delete with no argument empties the page's whole Aspose annotation collection.
            Me.Page.NestedObject.Annotations.Delete()
        End Sub
    End Class
End Namespace
