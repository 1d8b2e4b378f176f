' Contract for a value converter between a database type and a result type, bound to a type
' converter for designer use. It converts values in both directions, can report a substitute for
' DBNull and can add property descriptors to a collection.
Imports System.Collections.ObjectModel

Namespace Interfaces

	<System.ComponentModel.TypeConverter(GetType(Lib04.ComponentModel.ConvertBaseConverter))>
	Public Interface IConvert

		Function ConvertFrom(ByVal value As Object) As Object
		''' <summary>
		''' ConvertTo also receives the current value, so an implementation can take it into
		''' account.
		''' </summary>
		Function ConvertTo(ByVal value As Object, ByVal currentValue As Object) As Object

		Function [GetType]() As Type

		<System.ComponentModel.Browsable(False)>
		ReadOnly Property DataBaseType As Type

		<System.ComponentModel.Browsable(False)>
		ReadOnly Property ResultType As Type

		Function FieldInfoInsertSupported() As Boolean

		<System.ComponentModel.Browsable(False)>
		ReadOnly Property DynamicProperties() As ReadOnlyCollection(Of Common.DynamicProperty)

		<System.ComponentModel.Browsable(False)>
		ReadOnly Property InsteadOfDbNull As Object

		Function InsteadOfDbNullSupported() As Boolean

		ReadOnly Property WriteDataHandled As Boolean

		Sub AddProperties(ByVal pdc As System.ComponentModel.PropertyDescriptorCollection)

	End Interface

End Namespace
