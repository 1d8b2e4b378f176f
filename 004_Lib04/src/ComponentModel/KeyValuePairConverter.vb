' Type converter for IKeyValuePair objects. For code serialization it asks the pair itself for its
' InstanceDescriptor. For property listing it exposes the pair's non-public _key and _value
' instance fields as Key and Value, each wrapped in a PropertyDescriptorProxy.
Imports System.Reflection
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Globalization

Namespace ComponentModel
Public Class KeyValuePairConverter : Inherits TypeConverterBase
  Public Sub New()
    MyBase.New(GetType(Interfaces.IKeyValuePair))
  End Sub
  Public Overrides Function GetInstanceDescriptor(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
    Dim pair As Interfaces.IKeyValuePair = CType(value, Interfaces.IKeyValuePair)
    Return pair.GetInstanceDescriptor
  End Function
  Public Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As Attribute) As PropertyDescriptorCollection
    Dim list As New List(Of PropertyDescriptor)
    ' ------------------------------------------------------
    If TypeOf value Is Interfaces.IKeyValuePair Then
      ' For Nothing or any other type the collection comes back empty. For a pair, the runtime
      ' type must declare both fields, because a missing field yields Nothing and
      ' FieldInfoDescriptor then reads fi.Name.
      list.Add(New PropertyDescriptorProxy(New FieldInfoDescriptor(value.GetType.GetField("_key", BindingFlags.IgnoreCase Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.SetField Or BindingFlags.GetField), "Key")))
      list.Add(New PropertyDescriptorProxy(New FieldInfoDescriptor(value.GetType.GetField("_value", BindingFlags.IgnoreCase Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.SetField Or BindingFlags.GetField), "Value")))
    End If
    Return New PropertyDescriptorCollection(list.ToArray)
  End Function
End Class
End Namespace
