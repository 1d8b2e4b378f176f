Imports System.Windows

Public Class BindingProxy
	Inherits Freezable

	''' <summary>
	''' Registered as a dependency property so that a binding can supply Data. The default value is
	''' Nothing.
	''' </summary>
	Public Shared ReadOnly DataProperty As DependencyProperty =
		DependencyProperty.Register("Data", GetType(Object), GetType(BindingProxy), New UIPropertyMetadata(Nothing))

	''' <summary>
	''' Freeze darf hier NICHT verwendet werden, da es dazu führt, dass das Binding-Proxy Object innerhalb der Shell funktionsunfähig
	''' ist und die Daten-Änderungen nicht anzeigt bzw. übernimmt.
	''' </summary>
	Protected Overrides Function CreateInstanceCore() As Freezable
		' Freezable uses this to create the proxy when it is cloned, so it must return the
		' concrete type.
		Return New BindingProxy()
	End Function

	Public Property Data() As Object
		Get
			Return GetValue(DataProperty)
		End Get
		Set
			SetValue(DataProperty, Value)
		End Set
	End Property
End Class
