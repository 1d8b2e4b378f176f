''' <summary>
''' Read-only command view: its function name plus the document and view panel involved.
''' </summary>
Public Interface ICoreCommand
    ReadOnly Property FunctionName() As String
    ReadOnly Property Document() As IDocument
    ReadOnly Property View() As IViewPanel
End Interface
