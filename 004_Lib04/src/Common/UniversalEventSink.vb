' Subscribes through reflection to an event named at run time on any object. Each time that event
' fires, the class raises its own TargetEventRaised event, wrapped in an EventArgsProxy. The
' constructor attaches at once. TargetEventHandler builds the proxy, lets it call back
' OnTargetEventRaised, and in run-once mode detaches after the first occurrence. Attach and detach
' both get the delegate from CreateEventDelegate and are guarded by _attached. Dispose detaches,
' so the target's event no longer refers to the sink.
Namespace Common
Public Class UniversalEventSink
    Implements IDisposable

    Public Event TargetEventRaised(ByVal sender As Object, ByVal e As EventArgsProxy)

    Private Sub OnTargetEventRaised(ByVal e As Lib04.Interfaces.IEventArgs)
        RaiseEvent TargetEventRaised(Me, e)
    End Sub

    ''' <summary>
    ''' The (Object, EventArgs) signature lets delegate contravariance bind this method to any
    ''' two-parameter event whose second parameter derives from EventArgs.
    ''' </summary>
    Private Sub TargetEventHandler(ByVal sender As Object, ByVal e As EventArgs)
        Dim proxy As New EventArgsProxy(sender, e)
        ' The proxy gets the original sender and arguments and calls OnTargetEventRaised, which
        ' raises TargetEventRaised with the sink as sender.
        proxy.RaiseEvent(New Delegates.Delegates.OnRaiseMethod(AddressOf OnTargetEventRaised))
        ' Detaching comes after subscribers have been notified, so a run-once sink still delivers
        ' its first occurrence.
        If _runOnce Then DetachTargetEventHandler()
    End Sub


    Private _target As Object
    Private _targetEventName As String
    Private _runOnce As Boolean
    ''' <summary>
    ''' Keeps the handler from being added twice, or removed when it was never added.
    ''' </summary>
    Private _attached As Boolean = False
    Private disposedValue As Boolean = False        ' To detect redundant calls


    Public Sub New(ByVal target As Object, ByVal targetEventName As String, Optional ByVal runOnce As Boolean = False)
        _target = target
        _targetEventName = targetEventName
        _runOnce = runOnce
        ' If the target is Nothing, or the name is empty, unknown or has an unsuitable signature,
        ' nothing is attached and no error is raised.
        AttachTargetEventHandler()
    End Sub

    Public ReadOnly Property TargetEventName() As String
        Get
            Return _targetEventName
        End Get
    End Property

    ' Der Delegate, der unseren TargetEventHandler an den Target-Event zuweist
    Private Function CreateEventDelegate(ByRef ei As System.Reflection.EventInfo) As [Delegate]
        ' This is a Static local in an instance method, so the MethodInfo is looked up once per
        ' sink instance. ei is ByRef and returns the matching EventInfo to the caller.
        Static mi As System.Reflection.MethodInfo = GetType(UniversalEventSink).GetMethod("TargetEventHandler", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.InvokeMethod Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.IgnoreCase)
        If _target IsNot Nothing AndAlso _targetEventName <> "" Then
            ' GetEvent with no binding flags finds only public events, by exact name.
            ei = _target.GetType().GetEvent(_targetEventName)
            If ei IsNot Nothing Then
                ' Passt unser TargetEventHandler zur Signatur dieses Events?
                Dim invokeMethod As System.Reflection.MethodInfo = ei.EventHandlerType.GetMethod("Invoke")
                Dim pi As System.Reflection.ParameterInfo() = Nothing
                If invokeMethod IsNot Nothing Then
                    pi = invokeMethod.GetParameters()
                End If
                ' For example, a CancelEventHandler event passes this check, while an event with
                ' one parameter or a non-EventArgs second parameter clears ei.
                If Not (pi IsNot Nothing AndAlso pi.Length = 2 AndAlso GetType(EventArgs).IsAssignableFrom(pi(1).ParameterType)) Then
                    ei = Nothing
                End If
            End If
        Else
            ei = Nothing
        End If
        Dim delt As [Delegate]
        If ei IsNot Nothing AndAlso mi IsNot Nothing Then
            ' The delegate takes the event's own handler type and is bound to this instance.
            delt = System.Delegate.CreateDelegate(ei.EventHandlerType, Me, mi)
        Else
            delt = Nothing
        End If
        Return delt
    End Function

    ' Hier lassen wir das .NET-System den Event verdrahten
    Private Sub AttachTargetEventHandler()
        If Not _attached Then
            Dim ei As System.Reflection.EventInfo = Nothing
            Dim d As [Delegate] = CreateEventDelegate(ei)
            If d IsNot Nothing Then
                ei.AddEventHandler(_target, d)
                _attached = True
            End If
        End If
    End Sub

    Private Sub DetachTargetEventHandler()
        If _attached Then
            Dim ei As System.Reflection.EventInfo = Nothing
            ' A new delegate is built here, but RemoveEventHandler still removes the attached one,
            ' because delegates with the same target and method are equal.
            Dim d As [Delegate] = CreateEventDelegate(ei)
            If d IsNot Nothing Then
                ei.RemoveEventHandler(_target, d)
                _attached = False
            End If
        End If
    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Detaching happens only on an explicit Dispose, which stops further
                ' TargetEventRaised events.
                DetachTargetEventHandler()
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
