''' <summary>
''' One read-only DebugInfo string; IDataDocument declares a member of the same shape.
''' </summary>
Public Interface IDebugInfoProvider
    ReadOnly Property DebugInfo() As String
End Interface
