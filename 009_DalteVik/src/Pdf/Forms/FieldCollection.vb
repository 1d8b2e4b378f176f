' Keeps a list of field wrappers in step with the form fields of the Aspose document behind a
' Form. ReadFields builds the wrappers from those fields, and AddItem, RemoveItem and ClearItems
' write each change back to the Aspose form.
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Pdf.Forms

Namespace Pdf.Forms

    Public Class FieldCollection
        Inherits FieldCollection(Of Field, Form)

        Friend Sub New(document As Form)
            MyBase.New(document)
        End Sub

        Protected Overrides Sub ReadFields()
            Dim fields = Document.GetInternalAsposeDocument.Form.Fields
            For Each field In fields
                Try
                    ' PageIndex is one-based while Pages is zero-based. A field whose wrapper
                    ' cannot be built is logged and skipped.
                    MyBase.Items.Add(FieldFactory.Create(field,
                                                         Document.Pages(field.PageIndex - 1)))
                Catch ex As Exception
                    ex.Log("FieldCollection")
                End Try
            Next
        End Sub

        Protected Overrides Sub AddItem(item As Field)
            Document.GetInternalAsposeDocument.Form.Add(item.FieldAdapter)
        End Sub

        Protected Overrides Function RemoveItem(item As Field) As Boolean
            Document.GetInternalAsposeDocument.Form.Delete(item.FieldAdapter)
            Return True
        End Function

        Protected Overrides Sub ClearItems()
            ' ToList takes a snapshot, so deleting does not change the collection being looped
            ' over.
            For Each field In Document.GetInternalAsposeDocument.Form.Fields.ToList()
                Document.GetInternalAsposeDocument.Form.Delete(field)
            Next
        End Sub

    End Class

End Namespace
