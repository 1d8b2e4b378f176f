Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Core
   ''' <summary>
   ''' Stellt Funktionalität für INotifyPropertyChanged bereit.
   ''' </summary>
   ''' <remarks>
   ''' Die Anwendung auf ein Property lässt sich gut erkennen, die Prüfung auf Wert-Änderung in der Property sowie
   ''' return value zeigen an, dass etwas mit dem Member geändert wurde...
   ''' </remarks>
   Public Class PropertySetter
      ''' <summary>
      ''' Setzt einen Member, wenn dieser verschieden von currentValue ist.
      ''' </summary>
      ''' <typeparam name="T">Der Typ der Property.</typeparam>
      ''' <param name="storage">Die Ablage zum Setzen des Property-Wertes.</param>
      ''' <param name="value">Der Wert, der gesetzt werden soll.</param>
      ''' <param name="propertyName">Der Name des Property. Derzeit nicht initialisieren - automatisches Füllen über CompilerServices!</param>
      ''' <param name="changedCallback">Optional: Callback Methode, wird aufgerufen, insofern Value gesetzt worden ist. Als Argument wird 
      ''' eine Instanz von PropertyChangedEventArgs übergeben.</param>
      Public Shared Function SetProperty(Of T)(ByRef storage As T, value As T, <CallerMemberName> Optional propertyName As String = Nothing, Optional changedCallback As Action(Of PropertyChangedEventArgs) = Nothing) As Boolean
         ' The default comparer uses IEquatable(Of T) when the type implements it, otherwise
         ' Object.Equals, which compares reference types by reference unless overridden.
         Return SetProperty(storage, value, EqualityComparer(Of T).Default, propertyName, changedCallback)
      End Function

      ''' <summary>
      ''' Setzt einen Member, wenn dieser verschieden von currentValue ist.
      ''' </summary>
      ''' <typeparam name="T">Der Typ der Property.</typeparam>
      ''' <param name="storage">Die Ablage zum Setzen des Property-Wertes.</param>
      ''' <param name="value">Der Wert, der gesetzt werden soll.</param>
      ''' <param name="propertyName">Der Name des Property. Derzeit nicht initialisieren - automatisches Füllen über CompilerServices!</param>
      ''' <param name="changedCallback">Optional: Callback Methode, wird aufgerufen, insofern Value gesetzt worden ist. Als Argument wird 
      ''' eine Instanz von PropertyChangedEventArgs übergeben.</param>
      Public Shared Function SetProperty(Of T)(ByRef storage As T, value As T, equalityComparer As IEqualityComparer(Of T), <CallerMemberName> Optional propertyName As String = Nothing, Optional changedCallback As Action(Of PropertyChangedEventArgs) = Nothing) As Boolean
         If (equalityComparer Is Nothing) Then Throw New ArgumentNullException(NameOf(equalityComparer))
         ' When the values are equal, storage stays untouched, the callback is not invoked and
         ' False is returned.
         If equalityComparer.Equals(storage, value) Then Return False

         ' Storage is assigned before the callback runs, so the callback already reads the new
         ' value.
         storage = value
         ' The callback receives only the property name, not the old or new value.
         If changedCallback IsNot Nothing Then changedCallback(New PropertyChangedEventArgs(propertyName))

         Return True
      End Function
   End Class
End Namespace
