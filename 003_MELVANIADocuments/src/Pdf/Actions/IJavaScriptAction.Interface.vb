Namespace Pdf.Actions

  Public Interface IJavaScriptAction
    Inherits IAction

    ''' <summary>
    ''' Script source text, which can be read and replaced.
    ''' </summary>
    Property JavaScript As String

  End Interface

End Namespace
