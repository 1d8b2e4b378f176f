''' <summary>
''' A package is loaded with an IPWCServiceProvider and an IAdmin, then creates documents and option
''' panels or reports document types per context, and is unloaded. The provider resolves services by
''' type plus parameters.
''' </summary>
Public Interface IPWCServiceProvider
    Function GetService(ByVal typ As Type, ByVal pars() As Object) As Object
End Interface
Public Interface IPackage

    Sub Load(ByVal serviceProvider As Int01Clt.IPWCServiceProvider, ByVal admin As IAdmin)
    Sub Unload()

    Function CreateDocumentObject(ByVal context As String, ByVal pars() As Object) As Int01Clt.IDocument
    Function CreateDocumentOptionPanel(ByVal context As String, ByVal pars() As Object) As Int01Clt.IOptionPanel
    Function GetDocumentType(ByVal context As String) As Type

End Interface
