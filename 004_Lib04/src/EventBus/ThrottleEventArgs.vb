' Gathers the events that arrive while a listener is throttled into one event whose base fields
' come from the event given to the constructor. Add deep-copies each incoming event and keeps it
' according to the throttle mode: the first one, the latest one, or all of them. A single kept
' event is stored as is and becomes a List only when a second arrives in all mode, and
' InnerEventArgs hides which form is held. Serialization always writes the list form.
Namespace EventBus

  ''' <summary> THROTTLE EVENT ARGS </summary>
  <Serializable>
  Public NotInheritable Class ThrottleEventArgs
    Inherits EventArgs

    Private ReadOnly _eventMode As WeakListener.ThrottleEventMode

    'if you want all inner events, it turns into a list
    Private _innerEventArgs As Object '[EventArgs] or List(Of EventArgs)

    ''' <summary> default ctor </summary>
    Public Sub New(e As EventArgs,
                   eventMode As WeakListener.ThrottleEventMode)

      MyBase.New(e.Action, e.NamedAction, e.Firm, e.Context, e.PKey, e.NewPKey, Nothing)

      ' With mode none the instance starts with no inner events, and Add keeps nothing later
      ' either, because no Case matches that mode.
      _eventMode = eventMode : If eventMode <> WeakListener.ThrottleEventMode.none Then Me.Add(e)

    End Sub

    ''' <summary> deep-copy ctor </summary>
    Private Sub New(te As ThrottleEventArgs,
                    deepCopy As Boolean)

      MyBase.New(te.Action, te.NamedAction, te.Firm, te.Context, te.PKey, te.NewPKey, Nothing)

      _eventMode = te._eventMode

      For Each e In te.InnerEventArgs
        ' Each inner event is copied as deepCopy asks, then Add copies it again and reapplies the
        ' mode, so an all-mode source holding three events gives a three-item list.
        Me.Add(e.Narrowing(deepCopy))
      Next e

    End Sub

    ''' <summary> serialization ctor </summary>
    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo,
                      context As System.Runtime.Serialization.StreamingContext)

      MyBase.New(info, context)

      _eventMode = CType(info.GetInt32("_eventMode"), WeakListener.ThrottleEventMode)

      _innerEventArgs = info.GetValue("_innerEventArgs", GetType(List(Of EventArgs)))

    End Sub

    Protected Overrides Sub GetObjectData(info As System.Runtime.Serialization.SerializationInfo,
                                          context As System.Runtime.Serialization.StreamingContext)

      MyBase.GetObjectData(info, context)

      info.AddValue("_eventMode", CInt(_eventMode))

      ' A single stored event is wrapped in a one-item list, so the serialization constructor can
      ' always read a List(Of EventArgs) or Nothing.
      If _innerEventArgs Is Nothing OrElse TypeOf _innerEventArgs Is List(Of EventArgs) Then
        info.AddValue("_innerEventArgs", _innerEventArgs, GetType(List(Of EventArgs)))
      Else
        info.AddValue("_innerEventArgs", New List(Of EventArgs) From {CType(_innerEventArgs, EventArgs)}, GetType(List(Of EventArgs)))
      End If

    End Sub

    Public Sub Add(e As EventArgs)

      e = e.Narrowing(True)

      Select Case Me._eventMode

        Case WeakListener.ThrottleEventMode.firstOnly
          If Me._innerEventArgs Is Nothing Then Me._innerEventArgs = e

        Case WeakListener.ThrottleEventMode.lastOnly
          Me._innerEventArgs = e

        Case WeakListener.ThrottleEventMode.all
          If Me._innerEventArgs Is Nothing Then
            Me._innerEventArgs = e
          ElseIf TypeOf Me._innerEventArgs Is EventArgs Then
            ' On the second event the single item becomes a list, so A then B gives {A, B}, and
            ' later events are appended.
            Me._innerEventArgs = New List(Of EventArgs) From {CType(Me._innerEventArgs, EventArgs), e}
          Else
            CType(Me._innerEventArgs, List(Of EventArgs)).Add(e)
          End If

      End Select

    End Sub

    Public Overrides Function [Narrowing]() As EventArgs
      Return New ThrottleEventArgs(Me, deepCopy:=False)
    End Function

    Public Overrides Function [Narrowing](deepCopy As Boolean) As EventArgs
      Return New ThrottleEventArgs(Me, deepCopy)
    End Function

    ''' <summary> returns zero, one or more EventArgs </summary>
    Public Iterator Function InnerEventArgs() As IEnumerable(Of EventArgs)

      If Me._innerEventArgs IsNot Nothing Then
        If TypeOf Me._innerEventArgs Is List(Of EventArgs) Then
          Dim list = CType(Me._innerEventArgs, List(Of EventArgs))
          For i = 0 To list.Count - 1
            Yield list(i)
          Next i
        Else
          Yield CType(Me._innerEventArgs, EventArgs)
        End If
      End If

    End Function

  End Class

End Namespace
