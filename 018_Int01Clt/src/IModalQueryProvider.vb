''' <summary>
''' Customizes a modal query for a firm and target context. The same operation exists for
''' byte-array, string and MemoryStream data, each returning the form it was given. List definition
''' is allowed by default, and only the string overload adds a customizable flag, defaulting to
''' False.
''' </summary>
Public Interface IModalQueryProvider
    Function CustomizeModalQuery(ByVal firm As String, ByVal targetContext As String, ByVal data As Byte(), Optional ByVal allowListDefinition As Boolean = True, Optional ByVal adminProvider As IAdminProvider = Nothing) As Byte()
    Function CustomizeModalQuery(ByVal firm As String, ByVal targetContext As String, ByVal data As String, Optional ByVal allowListDefinition As Boolean = True, Optional ByVal adminProvider As IAdminProvider = Nothing, Optional ByVal customizable As Boolean = False) As String
    Function CustomizeModalQuery(ByVal firm As String, ByVal targetContext As String, ByVal data As IO.MemoryStream, Optional ByVal allowListDefinition As Boolean = True, Optional ByVal adminProvider As IAdminProvider = Nothing) As IO.MemoryStream
End Interface
