' Event data that bundles another event's sender and arguments with an event name. All three
' values are read-only after construction.
Namespace Common
Public Class WrappedEventArgs
    Inherits EventArgs

    Public ReadOnly Property EventName() As String
        Get
            Return _eventName
        End Get
    End Property

    Public ReadOnly Property InnerEventArgs() As EventArgs
        Get
            Return _innerEventArgs
        End Get
    End Property

    Public ReadOnly Property InnerSender() As Object
        Get
            Return _innerSender
        End Get
    End Property


    Private _eventName As String
    Private _innerSender As Object
    Private _innerEventArgs As EventArgs


    ''' <summary>
    ''' The values are stored as given, Nothing included, with no checks.
    ''' </summary>
    Public Sub New(ByVal eventName As String, ByVal innerSender As Object, ByVal innerEventArgs As EventArgs)
        _eventName = eventName
        _innerEventArgs = innerEventArgs
        _innerSender = innerSender
    End Sub
End Class
End Namespace
