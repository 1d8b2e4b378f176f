''' <summary>
''' Adds and removes global shortcuts per consumer, keyed by a ShortCut or a string, and dispatches
''' key presses through Distribute. Distribute takes both keys ByRef and returns a Boolean result.
''' </summary>
Public Interface IShortcutDistributor

    Sub AddGlobalShortcut(ByVal keys As ShortCut, ByVal ctr As IShortCutConsumer)
    Sub AddGlobalShortcut(ByVal keys As String, ByVal ctr As IShortCutConsumer)
    Function Distribute(ByRef modifierKeys As Keys, ByRef key As Keys, ByVal ctrFocused As Control) As Boolean
    Sub RemoveGlobalShortcut(ByVal keys As ShortCut, ByVal ctr As IShortCutConsumer)
    Sub RemoveGlobalShortcut(ByVal keys As String, ByVal ctr As IShortCutConsumer)

End Interface
