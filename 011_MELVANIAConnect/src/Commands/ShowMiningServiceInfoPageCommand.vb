' Opens the service info page whose URL the server reports under the "MiningService-URL" key.
Namespace Commands

    Public NotInheritable Class ShowMiningServiceInfoPageCommand
        Inherits ShowServiceInfoPageCommand


        Public Overrides ReadOnly Property ServerInfoKeyName As String
            Get
                Return "MiningService-URL"
            End Get
        End Property
    End Class
End Namespace
