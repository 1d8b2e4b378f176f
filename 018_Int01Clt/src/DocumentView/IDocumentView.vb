' Exposes a view's ModelDocument read-only, plus a settable WPF ResourceDictionary.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace DocumentView

    Public Interface IDocumentView

        ReadOnly Property ModelDocument() As ModelDocument

        Property Resources() As System.Windows.ResourceDictionary
    End Interface
End Namespace
