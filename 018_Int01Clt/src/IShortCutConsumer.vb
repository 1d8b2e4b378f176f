''' <summary>
''' Gets shortcuts ByRef through NotifyKeyDown and signs on or off at a distributor.
''' </summary>
Public Interface IShortCutConsumer

    Sub NotifyKeyDown(ByRef shortcut As ShortCut)
    Sub SignOnShortcuts(ByVal distributor As IShortcutDistributor)
    Sub SignOffShortcuts(ByVal distributor As IShortcutDistributor)

End Interface
