' Wraps a PropertyChangedEventHandler in a System.WeakReference so the proxy does not keep the
' delegate alive. Callers forward events through HandleEvent and use a False result to drop the
' proxy.
Imports System.ComponentModel

Namespace Common
  Public Class WeakEventHandlerProxy
    Public Sub New(handler As PropertyChangedEventHandler, removeOnException As Boolean)
      _handler = New WeakReference(handler)
      _removeOnException = removeOnException
    End Sub

    ''' <summary>
    ''' Returns False when the handler has been collected, or when it threw and removeOnException is
    ''' set; in every other case, including an exception that is ignored, it returns True.
    ''' </summary>
    Public Function HandleEvent(sender As Object, e As PropertyChangedEventArgs) As Boolean
      Dim eventHandler As PropertyChangedEventHandler = DirectCast(_handler.Target, PropertyChangedEventHandler)
      If eventHandler IsNot Nothing Then
        Try
          eventHandler(sender, e)
        Catch
          If _removeOnException Then
            Return False
          End If
        End Try
        Return True
      Else
        Return False
      End If
    End Function

    Public ReadOnly Property Handler As PropertyChangedEventHandler
      Get
        Return DirectCast(_handler.Target, PropertyChangedEventHandler)
      End Get
    End Property

    Public ReadOnly Property Target As Object
      Get
        Dim eventHandler As PropertyChangedEventHandler = Me.Handler
        Return If(eventHandler Is Nothing, Nothing, eventHandler.Target)
      End Get
    End Property

    Private ReadOnly _handler As WeakReference
    Private ReadOnly _removeOnException As Boolean
  End Class
End Namespace
