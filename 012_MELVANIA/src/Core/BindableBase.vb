Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Core
    ''' <summary>
    ''' INotifyPropertyChanged base: SetProperty stores a changed value and raises PropertyChanged
    ''' through OnPropertyChanged.
    ''' </summary>
    Public MustInherit Class BindableBase
        Implements INotifyPropertyChanged

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Overridable Sub OnPropertyChanged(e As PropertyChangedEventArgs)
            RaiseEvent PropertyChanged(Me, e)
        End Sub

        Protected Sub OnPropertyChanged(<CallerMemberName> Optional propertyName As String = Nothing)
            OnPropertyChanged(New PropertyChangedEventArgs(propertyName))
        End Sub

        ''' <summary>
        ''' False (and nothing raised) when the value equals the stored one by the default comparer.
        ''' Goes through the comparer overload, so an override of that one sees every set.
        ''' </summary>
        Public Overridable Function SetProperty(Of T)(ByRef storage As T, value As T, <CallerMemberName> Optional propertyName As String = Nothing) As Boolean
            Return SetProperty(storage, value, EqualityComparer(Of T).Default, propertyName)
        End Function

        Public Overridable Function SetProperty(Of T)(ByRef storage As T, value As T, equalityComparer As IEqualityComparer(Of T), <CallerMemberName> Optional propertyName As String = Nothing) As Boolean
            Return PropertySetter.SetProperty(storage, value, equalityComparer, propertyName, AddressOf OnPropertyChanged)
        End Function
    End Class
End Namespace
