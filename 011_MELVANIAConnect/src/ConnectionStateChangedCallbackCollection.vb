' Groups several connection state callbacks behind the callback interface itself, forwarding each
' state change to every item in insertion order.
Imports System.Collections.ObjectModel
Public Class ConnectionStateChangedCallbackCollection
    Inherits Collection(Of IConnectionStateChangedCallback)
    Implements IConnectionStateChangedCallback
    Public Sub ConnectionStateChanged(ByVal connector As IConnector, ByVal connectionState As ConnectionState) Implements IConnectionStateChangedCallback.ConnectionStateChanged
        For Each item As IConnectionStateChangedCallback In Me
            ' Collection(Of T) allows null entries, so these are skipped.
            If item IsNot Nothing Then item.ConnectionStateChanged(connector, connectionState)
        Next
    End Sub
End Class
