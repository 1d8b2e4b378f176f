Imports Lib04.EventBus

''' <summary>
''' Registers event-bus listeners for records of the connector's data source.
''' </summary>
Public Interface IWeakListenerObserver

    Sub Initialize(connector As Connector)
    Function AddListener(id As String, context As String, actions As List(Of Lib04.Common.Enums.Enums.enumEventBusAction)) As WeakListener
    Function AddListener(id As String, context As String) As WeakListener

End Interface
