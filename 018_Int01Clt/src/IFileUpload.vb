''' <summary>
''' Upload contract fed by DataTables for chunk status and upload, reporting LastErrorMessage.
''' </summary>
Public Interface IFileUpload
    Sub ChunkStatus(ByVal tab As DataTable)
    Sub Upload(ByVal tab As DataTable)
    ReadOnly Property LastErrorMessage() As String
End Interface
