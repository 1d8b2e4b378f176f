' Wraps an ILoadOptions, passing it to the base class as well. Convert hands the same instance
' back unchanged, so conversion yields the original options.
Imports MELVANIA.Documents.Loading

Namespace Printing.Loading
    Public NotInheritable Class FilePrinterDocumentLoadOptions
        Inherits ConvertableLoadOptions(Of ILoadOptions)

        Private ReadOnly _loadOptions As ILoadOptions

        Friend Sub New(ByVal loadOptions As ILoadOptions)
            MyBase.New(loadOptions)
            Me._loadOptions = loadOptions

        End Sub

        Protected Overrides Function Convert() As ILoadOptions
            Return Me._loadOptions
        End Function
    End Class
End Namespace
