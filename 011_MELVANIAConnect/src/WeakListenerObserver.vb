' Keeps one event-bus weak listener per caller-supplied id, and all of them share one callback
' that writes each event's firm, context, keys and action to the console. Initialize must run
' before a new id is added, because creating a listener reads the connector's identity source. The
' two-argument overload defaults to update and create actions.
Imports Lib04
Imports Lib04.EventBus
Public Class WeakListenerObserver
    Implements IWeakListenerObserver

    Private _connector As Connector
    Private _weakListeners As Dictionary(Of String, WeakListener)
    ''' <summary>
    ''' Built once in the constructor, so every listener gets the same delegate instance.
    ''' </summary>
    Private _weakListenerAction As Func(Of EventArgs, Common.Enums.Enums.enumEventBusListenerResult)

    Private _databaseAdapters As List(Of DatabaseAdapterBase(Of Object))

    Public Sub Initialize(connector As Connector) Implements IWeakListenerObserver.Initialize
        _connector = connector
    End Sub

    Public Sub New()
        _weakListenerAction = AddressOf DoWeaklistenerAction
        _weakListeners = New Dictionary(Of String, WeakListener)()
    End Sub

    Public Function AddListener(ByVal id As String, context As String, actions As List(Of Common.Enums.Enums.enumEventBusAction)) As WeakListener Implements IWeakListenerObserver.AddListener
        Dim listener As WeakListener = Nothing
        ' A repeated id returns the existing listener unchanged, even when the context or actions
        ' passed now differ.
        If Not _weakListeners.TryGetValue(id, listener) Then
            listener = WeakListener.CreateInstance(_weakListenerAction, _connector.ConnectionData.Identity.Source, context, "*", actions.ToArray, {})
            _weakListeners.Add(id, listener)
        End If
        Return listener
    End Function

    Public Function AddListener(ByVal id As String, context As String) As WeakListener Implements IWeakListenerObserver.AddListener
        Return AddListener(id, context, GetUsualEventBusActions)
    End Function


    Protected Function DoWeaklistenerAction(ByVal e As EventArgs) As Common.Enums.Enums.enumEventBusListenerResult
        With e
            Dim namedaction As String = e.NamedAction

            ' For example, firm A and context C, with key 1 becoming 2 on an update, prints
            ' A/C/1->2: UPDATE.
            Console.WriteLine(.Firm + "/" + .Context + "/" + .PKey + "->" + .NewPKey + ": " + .Action.ToString())

        End With

        ' Zero is returned as the listener result for every event.
        Return 0
    End Function

    Private Function GetUsualEventBusActions() As List(Of Common.Enums.Enums.enumEventBusAction)
        Return New List(Of Common.Enums.Enums.enumEventBusAction)({Common.Enums.Enums.enumEventBusAction.UPDATE, Common.Enums.Enums.enumEventBusAction.CREATE})
    End Function
End Class
