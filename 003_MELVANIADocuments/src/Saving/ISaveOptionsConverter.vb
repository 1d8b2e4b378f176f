' Turns one set of save options into another.
Namespace Saving

    Public Interface ISaveOptionsConverter

        Function Convert(saveOptions As ISaveOptions) As ISaveOptions

    End Interface

End Namespace
