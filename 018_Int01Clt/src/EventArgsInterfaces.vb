' EventArgsInterfaces: the event argument contracts of the command events (only what IDataDocument
' names).
Namespace Global.EventArgsInterfaces

    ''' <summary>Arguments of IDataDocument.CommandExecuting and CommandExecuted.</summary>
    Public Interface ICommandExecuteEventArgs
    End Interface

    ''' <summary>Arguments of IDataDocument.CallingAllExecutingCommands.</summary>
    Public Interface IExecutingCommandsEventArgs
    End Interface

End Namespace
