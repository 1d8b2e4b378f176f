' Holds the outcome of a remote classification call: reply, identifier, display text and
' determined result.
Imports BS.AI.Classifier.Data
Imports Int02.Lib
Namespace P6.DOCL.Data
    Public Class ClassifyResult
        Public Property Reply As String

        Public Property Identifier As String

        Public Property Text As String

        Public Property DetermineResult As DetermineResult
    End Class

End Namespace
