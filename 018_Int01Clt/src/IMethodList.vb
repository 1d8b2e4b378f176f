''' <summary>
''' Named store of delegates with parameter arrays, which are invoked, tested, removed or cleared by
''' name.
''' </summary>
Public Interface IMethodList
    Sub AddMethod(ByVal name As String, ByVal del As [Delegate], ByVal params As Object())
    Function Contains(ByVal name As String) As Boolean
    Sub InvokeMethod(ByVal name As String)
    Sub InvokeMethod(ByVal name As String, ByVal params As Object())
    Sub RemoveMethod(ByVal name As String)
    Sub Clear()
End Interface
