Namespace Pdf.Actions

  Public Interface IUriAction
    Inherits IAction

    ''' <summary>
    ''' Target held as a plain string, which can be set.
    ''' </summary>
    Property Destination As String

  End Interface

End Namespace
