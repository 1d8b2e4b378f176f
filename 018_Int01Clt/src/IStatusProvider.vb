''' <summary>
''' Status contract: cursor and text setters, paired request-opened and request-closed calls, and a
''' last-message document. ShowSplash returns an IntPtr handle that is later passed to HideSplash.
''' </summary>
Public Interface IStatusProvider

    Property NewMessagesAvailable() As Boolean

    Sub SetCursor(ByVal cursor As Cursor)
    Sub SetStatusText(ByVal msg As String)
    Sub StatusRequestOpened()
    Sub StatusRequestClosed()
    Sub SetLastMessageContainer(ByVal doc As IDataDocument)

    Function ShowSplash(ByVal icon As PatConstants.Icons.enumIcons, ByVal msg As String, ByVal minSeconds As Integer, ByVal handle As IntPtr, Optional ByVal closeSplash As [Delegate] = Nothing) As IntPtr
    Sub HideSplash(ByVal bringToFrontControl As Control, ByVal handle As IntPtr)

    ReadOnly Property LoginInProgress() As Boolean

End Interface
