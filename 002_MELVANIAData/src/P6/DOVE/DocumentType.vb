' Maps a document type record onto documents. Create builds a DocumentType from the K566 table of
' a DataSet. Apply writes K566 fields plus the DOVEMASK, STATUS, AREA, CATEGORY and WOFLID values
' onto one or many documents, and Reset clears those same fields again.
Namespace P6.DOVE
Public Class DocumentType
    Inherits Document
    Implements IDocumentType

    Public Sub New()
        MyBase.New("P6.K566")
    End Sub

    Public Sub New(ByVal id As String)
        ' Chains to the parameterless constructor first, so the base receives its fixed context
        ' before Id is set.
        Me.New()
        Me.Id = id
    End Sub

    Public Property DateFormat As String Implements IDocumentType.DateFormat

    Public Shared Function Create(ByVal data As System.Data.DataSet) As IDocumentType
        ' Each lookup that yields Nothing falls back to String.Empty, so Id and DateFormat are
        ' never Nothing after Create.
        Return New DocumentType() With {
            .Id = If(data.TryGetFirstValue(Of String)("K566", "PKEY"), String.Empty),
            .DateFormat = If(data.TryGetFirstValue(Of String)("K566", "DATEFORMAT"), String.Empty)
        }
    End Function

    Public Shared Sub Apply(ByVal items As System.Collections.Generic.IEnumerable(Of IDocument), ByVal data As System.Data.DataSet)
        ' The same DataSet is applied to every item, so all documents end up with identical type
        ' fields.
        For Each item In items
            Apply(item, data)
        Next
    End Sub

    Public Shared Sub Apply(ByVal item As IDocument, ByVal data As System.Data.DataSet)
        ' A missing value becomes an empty string before the conversion to the Document value
        ' types, the same input that Reset converts.
        item.DocumentType = CType(If(data.TryGetFirstValue(Of String)("K566", "PKEY"), String.Empty), Document.DocumentTypeValue)
        item.Description = If(data.TryGetFirstValue(Of String)("K566", "DOVEBEZEICHNUNG"), String.Empty)
        item.DoVeMask = If(data.TryGetFirstValue(Of String)("DOVEMASK", "VALUEDB"), String.Empty)
        item.State = CType(If(data.TryGetFirstValue(Of String)("STATUS", "VALUEDB"), String.Empty), Document.DocumentStateValue)
        item.Area = CType(If(data.TryGetFirstValue(Of String)("AREA", "VALUEDB"), String.Empty), Document.DocumentAreaValue)
        item.Category = CType(If(data.TryGetFirstValue(Of String)("CATEGORY", "VALUEDB"), String.Empty), Document.DocumentCategoryValue)
        item.WorkflowId = CType(If(data.TryGetFirstValue(Of String)("WOFLID", "VALUEDB"), String.Empty), Document.DocumentWoflIdValue)
        item.WorkflowSection = If(data.TryGetFirstValue(Of String)("K566", "WOFLABS"), String.Empty)
    End Sub

    Public Shared Sub Reset(ByVal document As IDocument)
        If document Is Nothing Then Throw New ArgumentNullException("document")
        document.DocumentType = CType(String.Empty, Document.DocumentTypeValue)
        ' Description is restored from InitialDescription in the extended properties rather than
        ' emptied like the other fields.
        document.Description = document.ExtendedProperties.InitialDescription
        document.DoVeMask = String.Empty
        document.State = CType(String.Empty, Document.DocumentStateValue)
        document.Area = CType(String.Empty, Document.DocumentAreaValue)
        document.Category = CType(String.Empty, Document.DocumentCategoryValue)
        document.WorkflowId = CType(String.Empty, Document.DocumentWoflIdValue)
        document.WorkflowSection = String.Empty
    End Sub

End Class
End Namespace
