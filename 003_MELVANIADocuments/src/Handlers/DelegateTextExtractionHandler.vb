' A text extraction handler whose ExtractText forwards the options to a function supplied at
' construction.
Namespace Handlers

  Public Class DelegateTextExtractionHandler
    Inherits TextExtractionHandlerBase

    Private _extractTextFunc As Func(Of ITextExtractionOptions, String)

    Protected Overrides Sub Dispose(disposing As Boolean)
      MyBase.Dispose(disposing)
      ' Dropping the delegate releases whatever it captured, and after that ExtractText can no
      ' longer run it.
      _extractTextFunc = Nothing
    End Sub

    Public Sub New(ByVal extractTextFunc As Func(Of ITextExtractionOptions, String))
      _extractTextFunc = extractTextFunc
    End Sub

    Public Overrides Function ExtractText(ByVal textExtractionOptions As ITextExtractionOptions) As String
      Return _extractTextFunc.Invoke(textExtractionOptions)
    End Function

  End Class

End Namespace
