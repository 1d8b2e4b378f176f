' Type converter for DynamicProperty that tells the designer serializer how to rebuild a value in
' code and shapes what the property grid shows when the value is expanded. GetInstanceDescriptor
' points at the four-argument constructor and passes the value's name, value, type and read-only
' flag in that order. GetProperties exposes four entries. Three of them are backed by private
' fields reached through reflection, and one by the public PropertyValue property, whose
' descriptor receives the value's own PropertyType.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Globalization
Imports System.Reflection
Imports Lib04.ComponentModel
Imports Lib04.Common

Namespace ComponentModel

    Public Class DynamicPropertyConverter
        Inherits TypeConverterBase

        Public Sub New()
            MyBase.New(GetType(Common.DynamicProperty))
        End Sub

        ''' <summary>
        ''' Used to generate the value
        ''' </summary>
        Public Overrides Function GetInstanceDescriptor(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim prop As Common.DynamicProperty = CType(value, Common.DynamicProperty)
            Dim ctor As Reflection.ConstructorInfo

            ' The constructor is found by its exact signature String, Object, Type, Boolean, and
            ' the argument array below must keep that order; True marks the description as
            ' complete, so no property assignments follow the constructor call.
            ctor = GetType(Common.DynamicProperty).GetConstructor(New Type() {GetType(String), GetType(Object), GetType(Type), GetType(Boolean)})
            Return New InstanceDescriptor(ctor, New Object() {prop.PropertyName, prop.PropertyValue, prop.PropertyType, prop.ReadOnly}, True)
        End Function

        ''' <summary>
        ''' Change the displayed value on design time
        ''' </summary>
        Public Overrides Function GetProperties(context As System.ComponentModel.ITypeDescriptorContext, value As Object, attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
            Dim lst As New List(Of PropertyDescriptor)
            Dim typ As System.Type = Nothing

            ' When value is Nothing, typ stays Nothing and that is what the PropertyValue
            ' descriptor receives as its type.
            If Not value Is Nothing Then typ = CType(value, Common.DynamicProperty).PropertyType
            ' Private fields are found by name string, with case ignored, so these names must
            ' follow DynamicProperty's field names; the display name is given separately.
            lst.Add(New PropertyDescriptorProxy(New FieldInfoDescriptor(GetType(Common.DynamicProperty).GetField("_propertyName", CType(BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.SetField Or BindingFlags.GetField, BindingFlags)), "PropertyName", True)))
            ' Passing typ lets the PropertyValue entry carry the type declared by the value
            ' itself, such as Int32 for a property holding a number.
            lst.Add(New PropertyDescriptorProxy(New PropertyInfoDescriptor(GetType(Common.DynamicProperty).GetProperty("PropertyValue", CType(BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.SetProperty Or BindingFlags.GetProperty, Reflection.BindingFlags)), "PropertyValue", typ, True)))
            lst.Add(New PropertyDescriptorProxy(New FieldInfoDescriptor(GetType(Common.DynamicProperty).GetField("_propertyType", CType(BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.SetField Or BindingFlags.GetField, BindingFlags)), "PropertyType", True)))
            lst.Add(New PropertyDescriptorProxy(New FieldInfoDescriptor(GetType(Common.DynamicProperty).GetField("_readOnly", CType(BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.SetField Or BindingFlags.GetField, BindingFlags)), "ReadOnly", True)))

            Return New System.ComponentModel.PropertyDescriptorCollection(lst.ToArray())
        End Function


    End Class

End Namespace
