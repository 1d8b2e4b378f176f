' Contract for an object that supplies Windows Forms bindings for a named instance. It refreshes
' single properties, can remove the instance from a cache, and raises events when bindings are
' added or removed.
Namespace Interfaces
	Public Interface IDataBindingsProvider
		Inherits IDisposable

		ReadOnly Property Instance() As Object
		ReadOnly Property InstanceName() As String

		Function OnPropertyChanged(ByVal propertyName As String) As System.Windows.Forms.Binding

		Sub RefreshProperty(ByVal propertyName As String)

		Sub RemoveInstanceFromCache()

		Event BindingAdded(ByVal sender As Object, ByVal e As Lib04.ComponentModel.BindingChangedEventArgs)
		Event BindingRemoved(ByVal sender As Object, ByVal e As Lib04.ComponentModel.BindingChangedEventArgs)

	End Interface
End Namespace
