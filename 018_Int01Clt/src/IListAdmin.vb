''' <summary>
''' Returns DataTables for a target context: a filtered preview list and a field-info list.
''' </summary>
Public Interface IListAdmin
    Function GetPreviewList(ByVal TargetContext As String, ByVal filter As String) As DataTable
    Function GetLFLDFieldInfoList(ByVal TargetContext As String) As DataTable
End Interface
