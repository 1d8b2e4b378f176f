Imports System.ComponentModel

Namespace Core
''' <summary>
''' Represents the event data for <see cref="E:INotifyPropertyChanged.PropertyChanged"/> events.
''' </summary>
''' <typeparam name="PropertyType">The type of property that has changed.</typeparam>
Public Class PropertyChangedEventArgs(Of PropertyType)
    Inherits PropertyChangedEventArgs

    ''' <summary>
    ''' Set only by the constructor, so the old value cannot change after the args are raised.
    ''' </summary>
    Private _OldValue As PropertyType
    ''' <summary>
    ''' Gets the old value of the property.
    ''' </summary>
    Public ReadOnly Property OldValue As PropertyType
        Get
            Return _OldValue
        End Get
    End Property

    Private _NewValue As PropertyType
    ''' <summary>
    ''' Gets the new value of the property.
    ''' </summary>
    Public ReadOnly Property NewValue As PropertyType
        Get
            Return _NewValue
        End Get
    End Property

    ''' <summary>
    ''' Initializes a new instance of the <see cref="PropertyChangedEventArgs{PropertyType}"/> class.
    ''' </summary>
    ''' <param name="propertyName">The name of the property that changed.</param>
    ''' <param name="oldValue">The old value of the property.</param>
    ''' <param name="newValue">The new value of the property.</param>
    Public Sub New(propertyName As String, oldValue As PropertyType, newValue As PropertyType)
        ' The base class keeps the name, so handlers that see only the non-generic args still get
        ' it.
        MyBase.New(propertyName)

        ' Both values are stored as given and never compared, so old and new may be equal.
        _NewValue = newValue
        _OldValue = oldValue
    End Sub
End Class
End Namespace
