''' <summary>
''' Accepts field-info insertions as ModelTable rows and hears when field-info panels close.
''' </summary>
Public Interface IFieldInfoInsertProvider
    Function FIInsert(ByVal fis As FieldInfoSink, ByVal tabInsert As ObroFen.Data.ModelTable) As Boolean
    Sub FIPnlClosing(ByVal doc As IFieldInfoDocument)
End Interface
