' Holds the factory and verifier used to produce and check save options.
Namespace Saving

    Public Interface ISaveOptionsHandler

        Property SaveOptionsFactory As ISaveOptionsFactory

        Property SaveOptionsVerifier As ISaveOptionsVerifier

    End Interface

End Namespace
