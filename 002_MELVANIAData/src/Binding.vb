Imports System.Runtime.CompilerServices
Imports System.Windows.Data

''' <summary> Factory class to create Bindings </summary>
''' <remarks> if you need a Property in your ViewModel to return another associated Value
''' attach an IValueConverter to the Binding just like </remarks>
Public Class Binding
	
	''' <summary> Creates a Binding to Source by using rhe provided propertyPath. </summary>
	''' <param name="propertyPath"> a string containing the propertyName for the binding </param>
	''' <param name="source"> Source-Object to bind to (ViewModel) </param>
	''' <param name="updateSourceTrigger"> determines when the Source shall be changed </param>
	''' <param name="mode"> one of the BindingMode values [default=TwoWay] </param>
	''' <returns> the created Binding </returns>
	Public Shared Function Create(propertyPath As String, source As Object,
	                              updateSourceTrigger As UpdateSourceTrigger,
	                              mode As BindingMode) As System.Windows.Data.Binding
		' All four settings are set explicitly, so the binding never falls back to the target
		' property's default mode or update trigger.
		Return New System.Windows.Data.Binding(propertyPath) With {
			.Source = source,
			.UpdateSourceTrigger = updateSourceTrigger,
			.Mode = mode
		}
	End Function
	
	''' <summary> Creates a Binding to Source including an IValueConverter </summary>
	''' <param name="propertyPath"> a string containing the propertyName for the binding </param>
	''' <param name="source"> Source-Object to bind to (ViewModel mostly) </param>
	''' <param name="updateSourceTrigger"> determines when the Source shall be changed </param>
	''' <param name="mode"> one of the BindingMode values [default=TwoWay] </param>
	''' <param name="converter"> <see cref="IValueConverter"/> to use for the bidirectional binding </param>
	''' <returns> the created Binding </returns>
	Public Shared Function _
		Create(propertyPath As String, source As Object, updateSourceTrigger As UpdateSourceTrigger,
		       mode As BindingMode, converter As IValueConverter) As Object
		' The converter is added to the binding built by the four-argument overload. The result is
		' typed Object, so callers that need the Binding members must cast it.
		Dim newBinding = Create(propertyPath, source, updateSourceTrigger, mode)
		newBinding.Converter = converter
		Return newBinding
	End Function
End Class
