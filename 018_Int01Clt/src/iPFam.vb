''' <summary>
''' Takes a PKEY through setNewLettData and raises newLettDocument with a document object.
''' </summary>
Public Interface IPFam
    Sub setNewLettData(ByVal PKEY As String)
    Event newLettDocument(ByVal lettDocument As Object, ByVal e As EventArgs)
End Interface
