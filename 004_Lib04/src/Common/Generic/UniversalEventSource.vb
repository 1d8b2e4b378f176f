' Keeps all subscribers of UniversalEvent in one combined delegate and raises HandlerCleared
' whenever that delegate becomes empty, either through Clear or by removing the last handler.
' Events are raised through [RaiseEvent], or through RaiseEventIndirect for untyped arguments.
' ExtendedProperties is a free-form table for callers' own data.
Namespace Common.Generic
    Public Class UniversalEventSource(Of TEventArgs As EventArgs)

#Region "Event HandlerCleared"
        Public Event HandlerCleared(sender As Object, e As EventArgs)
#End Region

#Region "Private Variables"
        Private _handler As EventHandler(Of TEventArgs)
        Private ReadOnly _extendedProperties As New Hashtable
#End Region

#Region "Public Methods"
        Public Sub Clear()
            ' HandlerCleared is raised even when no handler was set.
            Me._handler = Nothing
            RaiseEvent HandlerCleared(Me, New EventArgs)
        End Sub
#End Region

#Region "Public Events"
        Public Custom Event UniversalEvent As EventHandler(Of TEventArgs)
            AddHandler(value As EventHandler(Of TEventArgs))
                If Me._handler Is Nothing Then
                    Me._handler = value
                Else
                    Me._handler = CType([Delegate].Combine(Me._handler, value), EventHandler(Of TEventArgs))
                End If
            End AddHandler

            RemoveHandler(value As EventHandler(Of TEventArgs))
                ' With no handlers registered, removal does nothing; removing a handler that was
                ' never added leaves the list as it is and raises nothing.
                If Me._handler IsNot Nothing Then
                    Me._handler = CType([Delegate].Remove(Me._handler, value), EventHandler(Of TEventArgs))
                    If Me._handler IsNot Nothing Then
                        Dim list() As [Delegate] = Me._handler.GetInvocationList
                        If list Is Nothing OrElse list.Length = 0 Then
                            Me._handler = Nothing
                        End If
                    End If
                    If Me._handler Is Nothing Then
                        RaiseEvent HandlerCleared(Me, New EventArgs)
                    End If
                End If
            End RemoveHandler

            RaiseEvent(sender As Object, e As TEventArgs)
                ' Handler exceptions are swallowed, so a throwing handler stops the rest of the
                ' invocation list without the error reaching the caller.
                Try
                    If Me._handler IsNot Nothing Then
                        Me._handler.Invoke(sender, e)
                    End If
                Catch ex As Exception
                End Try
            End RaiseEvent
        End Event

        Public Sub [RaiseEvent](sender As Object, e As TEventArgs)
            RaiseEvent UniversalEvent(sender, e)
        End Sub

        Public Sub RaiseEventIndirect(sender As Object, e As Lib04.Interfaces.IEventArgs)
            ' Arguments of any other type are dropped without raising; Nothing is passed on as a
            ' Nothing TEventArgs.
            If e Is Nothing OrElse TypeOf e Is TEventArgs Then
                Me.RaiseEvent(sender, CType(e, TEventArgs))
            End If
        End Sub
#End Region

#Region "Public Properties"
        Public ReadOnly Property IsEmpty() As Boolean
            Get
                Return Me._handler Is Nothing
            End Get
        End Property

        Public ReadOnly Property ExtendedProperties() As Hashtable
            Get
                Return Me._extendedProperties
            End Get
        End Property
#End Region

    End Class
End Namespace
