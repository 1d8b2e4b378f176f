' Message panel that takes IMessage objects or typed, targeted text, then returns all messages.
Imports Lib04.Interfaces


Public Interface IMsgPnl
    Inherits IViewPanel

    Sub AddMessage(ByVal msg As IMessage)
    Sub AddCustomMessage(ByVal msg As String, ByVal msgType As PatConstants.enumMessageType, ByVal targetName As String)

    ReadOnly Property Messages() As IMessage()

End Interface
