''' <summary>
''' Callback invoked with a connector and its return code when opening a connection fails; it
''' answers with a Boolean.
''' </summary>
Public Interface IOpenConnectionErrorCallback
    Function [Error](ByVal connector As Connector, ByVal result As PatConstants.enumReturnCode) As Boolean
End Interface
