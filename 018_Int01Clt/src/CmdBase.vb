' CmdBase: the client's command base and document marker (only the members the contracts of this
' part use).
Namespace Global.CmdBase

    ''' <summary>
    ''' Base of the client commands (open, download, ...). The contracts pass commands around and
    ''' keep them in sets; the client's command classes derive from it.
    ''' </summary>
    Public MustInherit Class BaseCommand
    End Class

    Namespace Interfaces
        ''' <summary>
        ''' A document as the command layer sees it; DocumentReference keeps a weak reference to one.
        ''' </summary>
        Public Interface IDocument
        End Interface
    End Namespace

End Namespace
