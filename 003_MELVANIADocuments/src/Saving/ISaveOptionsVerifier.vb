' Checks save options and returns the options to use afterwards.
Namespace Saving

    Public Interface ISaveOptionsVerifier

        Function Verify(saveOptions As ISaveOptions) As ISaveOptions

    End Interface

End Namespace
