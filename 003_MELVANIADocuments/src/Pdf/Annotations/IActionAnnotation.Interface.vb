Imports MELVANIA.Documents.Pdf.Actions

Namespace Pdf.Annotations

  Public Interface IActionAnnotation
    Inherits IAnnotation

    ''' <summary>
    ''' The attached action is settable, so it can be swapped after creation.
    ''' </summary>
    Property Action As IAction

  End Interface

End Namespace
