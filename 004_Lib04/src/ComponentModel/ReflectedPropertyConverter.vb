' Type converter for Common.ReflectedProperty values. For code serialization it picks one of two
' public constructors, depending on whether a language index is set. For property listing it
' builds a fixed set of four descriptors, two over non-public fields and two over properties, each
' wrapped in a PropertyDescriptorProxy. The PropertyValue entry takes its reported type from the
' value being edited.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Globalization
Imports System.Reflection

Namespace ComponentModel
Public Class ReflectedPropertyConverter : Inherits TypeConverterBase
  Public Sub New()
    MyBase.New(GetType(Common.ReflectedProperty))
  End Sub
  Public Overrides Function GetInstanceDescriptor(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
    Dim descriptor As Common.ReflectedProperty = value
    Dim ctor As System.Reflection.ConstructorInfo
    ' ========================================================================
    Dim isDefault As Boolean = False
    '
    If (descriptor.CorrespondenceLanguageIndex = -1) Then
      '
      ' -------------------------------------------------- 
      ctor = GetType(Common.ReflectedProperty).GetConstructor(New System.Type() {GetType(System.String), GetType(System.String)})
      ' An index of -1 selects the two-string constructor. The final True marks the descriptor as
      ' complete, so serializers generate no property assignments after the constructor call.
      Return New InstanceDescriptor(ctor, New Object() {descriptor.PropertyName, descriptor.ReflectedPropertyName}, True)
      '
    End If
    '------------------------------------------------ 
    ctor = GetType(Common.ReflectedProperty).GetConstructor(New System.Type() {GetType(System.String), GetType(System.String), GetType(System.Int32)})
    ' Any other index is passed as the third argument; for example, 3 yields New
    ' ReflectedProperty(name, reflectedName, 3).
    Return New InstanceDescriptor(ctor, New Object() {descriptor.PropertyName, descriptor.ReflectedPropertyName, descriptor.CorrespondenceLanguageIndex}, True)
    '
    ' ========================================================================
  End Function
  Public Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As Attribute) As PropertyDescriptorCollection
    Dim list As New List(Of PropertyDescriptor)
    Dim propType As Type = Nothing
    ' With a value, its PropertyType becomes the reported type of PropertyValue. With Nothing,
    ' propType stays Nothing and PropertyInfoDescriptor falls back to the property's declared
    ' type.
    If value IsNot Nothing Then propType = CType(value, Common.ReflectedProperty).PropertyType
    ' ------------------------------------------------------------------------------------ [PropertyName]
    list.Add(New PropertyDescriptorProxy(New FieldInfoDescriptor(GetType(Common.ReflectedProperty).GetField("_propertyName", BindingFlags.IgnoreCase Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.SetField Or BindingFlags.GetField), "PropertyName")))
    ' ----------------------------------------------------------------------------------- [PropertyValue]
    list.Add(New PropertyDescriptorProxy(New PropertyInfoDescriptor(GetType(Common.ReflectedProperty).GetProperty("PropertyValue", BindingFlags.IgnoreCase Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.GetProperty Or BindingFlags.SetProperty), "PropertyValue", propType)))
    ' ------------------------------------------------------------------------ [ReflectedPropertyName]
    list.Add(New PropertyDescriptorProxy(New PropertyInfoDescriptor(GetType(Common.ReflectedProperty).GetProperty("ReflectedPropertyNameImpl", BindingFlags.IgnoreCase Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.GetProperty Or BindingFlags.SetProperty), "ReflectedPropertyName")))
    ' ------------------------------------------------------------------ [CorrespondenceLanguageIndex]
    list.Add(New PropertyDescriptorProxy(New FieldInfoDescriptor(GetType(Common.ReflectedProperty).GetField("_correspondenceLanguageIndex", BindingFlags.IgnoreCase Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.SetField Or BindingFlags.GetField), "CorrespondenceLanguageIndex")))
    ' The attributes filter is not applied here; all four entries are returned in the order they
    ' were added.
    Return New PropertyDescriptorCollection(list.ToArray)
  End Function
End Class
End Namespace
