Namespace Pdf.Actions

  Public Interface IDocumentJavaScriptAction
    Inherits IJavaScriptAction

    ''' <summary>
    ''' Name that identifies this document-level script action.
    ''' </summary>
    ReadOnly Property Name As String

  End Interface

End Namespace
