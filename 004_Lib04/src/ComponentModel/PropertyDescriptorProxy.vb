' Wraps an existing PropertyDescriptor and forwards every member to it, so the wrapper reports the
' same name, type, attributes, converter and flags. Members that take a component first pass it
' through Common.TypeCast.UnWrap with the wrapped descriptor's ComponentType, so the inner
' descriptor receives whatever UnWrap returns for that type instead of the raw argument. The
' converters in this namespace wrap each descriptor they return in this class. Protected members
' of the wrapped descriptor are reached through reflection.
Imports System.Reflection
Imports System.ComponentModel

Namespace ComponentModel
Public Class PropertyDescriptorProxy : Inherits PropertyDescriptor
  Private _instance As PropertyDescriptor
  Public Sub New(ByVal instance As PropertyDescriptor)
    ' The base MemberDescriptor copy constructor takes the name and attributes from the wrapped
    ' descriptor, which keeps base-class state in line with what the overrides forward.
    MyBase.New(instance)
    _instance = instance
  End Sub
  Public Overrides Sub AddValueChanged(ByVal component As Object, ByVal handler As System.EventHandler)
    _instance.AddValueChanged(component, handler)
  End Sub
  Public Overrides Sub RemoveValueChanged(ByVal component As Object, ByVal handler As System.EventHandler)
    _instance.RemoveValueChanged(component, handler)
  End Sub
  Protected Overrides Property AttributeArray() As System.Attribute()
    Get
      ' Visual Basic allows a protected member to be used only through an instance of the
      ' accessing class or its subclasses, and _instance is a plain PropertyDescriptor. So the
      ' inherited AttributeArray is read and written by reflection, and the lookup is repeated on
      ' every access.
      Dim __pi As Reflection.PropertyInfo = GetType(PropertyDescriptor).GetProperty("AttributeArray", Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.GetProperty Or Reflection.BindingFlags.SetProperty)
      Return CType(__pi.GetValue(_instance, New Object() {}), System.Attribute())
    End Get
    Set(ByVal value As System.Attribute())
      Dim __pi As Reflection.PropertyInfo = GetType(PropertyDescriptor).GetProperty("AttributeArray", Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.GetProperty Or Reflection.BindingFlags.SetProperty)
      __pi.SetValue(_instance, value, New Object() {})
    End Set
  End Property
  Public Overrides ReadOnly Property Attributes() As System.ComponentModel.AttributeCollection
    Get
      Return _instance.Attributes
    End Get
  End Property
  Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
    ' Forwarded with the unwrapped component; the same UnWrap step comes before GetValue,
    ' SetValue, ResetValue and ShouldSerializeValue.
    Return _instance.CanResetValue(Common.TypeCast.TypeCast.UnWrap(component, ComponentType))
  End Function
  Public Overrides ReadOnly Property Category() As String
    Get
      Return _instance.Category
    End Get
  End Property
  Public Overrides ReadOnly Property ComponentType() As System.Type
    Get
      Return _instance.ComponentType
    End Get
  End Property
  Public Overrides ReadOnly Property Converter() As System.ComponentModel.TypeConverter
    Get
      Return _instance.Converter
    End Get
  End Property
  Protected Overrides Function CreateAttributeCollection() As System.ComponentModel.AttributeCollection
    ' Runs the wrapped descriptor's own CreateAttributeCollection by reflection, for the same
    ' protected-access reason as AttributeArray.
    Dim __mi As Reflection.MethodInfo = GetType(PropertyDescriptor).GetMethod("CreateAttributeCollection", Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.InvokeMethod)
    Return CType(__mi.Invoke(_instance, New Object() {}), System.ComponentModel.AttributeCollection)
  End Function
  Public Overrides ReadOnly Property Description() As String
    Get
      Return _instance.Description
    End Get
  End Property
  Public Overrides ReadOnly Property DesignTimeOnly() As Boolean
    Get
      Return _instance.DesignTimeOnly
    End Get
  End Property
  Public Overrides ReadOnly Property DisplayName() As String
    Get
      Return _instance.DisplayName
    End Get
  End Property
  Public Overloads Overrides Function Equals(ByVal obj As Object) As Boolean
    ' Equality here and the hash code in GetHashCode both come from the wrapped descriptor, so a
    ' proxy hashes like the descriptor it wraps.
    Return _instance.Equals(obj)
  End Function
  Protected Overrides Sub FillAttributes(ByVal attributeList As System.Collections.IList)
    Dim __mi As Reflection.MethodInfo = GetType(PropertyDescriptor).GetMethod("FillAttributes", Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.InvokeMethod)
    ' The caller's list is filled by the wrapped descriptor, so the attributes gathered are the
    ' inner descriptor's, not the proxy's.
    __mi.Invoke(_instance, New Object() {attributeList})
  End Sub
  Public Overrides Function GetChildProperties(ByVal instance As Object, ByVal filter() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
    ' The instance is passed on as given, without the UnWrap step used by the value members.
    Return _instance.GetChildProperties(instance, filter)
  End Function
  Public Overrides Function GetEditor(ByVal editorBaseType As System.Type) As Object
    Return _instance.GetEditor(editorBaseType)
  End Function
  Public Overloads Overrides Function GetHashCode() As Integer
    Return _instance.GetHashCode()
  End Function
  Protected Overrides Function GetInvocationTarget(ByVal type As System.Type, ByVal instance As Object) As Object
    Dim __mi As Reflection.MethodInfo = GetType(PropertyDescriptor).GetMethod("GetInvocationTarget", Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.InvokeMethod)
    ' Invoked by reflection on the wrapped descriptor, with the type and instance left unchanged.
    Return __mi.Invoke(_instance, New Object() {type, instance})
  End Function
  Public Overrides Function GetValue(ByVal component As Object) As Object
    Return _instance.GetValue(Common.TypeCast.TypeCast.UnWrap(component, ComponentType))
  End Function
  Public Overrides ReadOnly Property IsBrowsable() As Boolean
    Get
      Return _instance.IsBrowsable
    End Get
  End Property
  Public Overrides ReadOnly Property IsLocalizable() As Boolean
    Get
      Return _instance.IsLocalizable
    End Get
  End Property
  Public Overrides ReadOnly Property IsReadOnly() As Boolean
    Get
      Return _instance.IsReadOnly
    End Get
  End Property
  Public Overrides ReadOnly Property Name() As String
    Get
      Return _instance.Name
    End Get
  End Property
  Protected Overrides ReadOnly Property NameHashCode() As Integer
    Get
      ' Reads the wrapped descriptor's name hash by reflection; only a getter is needed because
      ' the property is read-only.
      Dim __pi As Reflection.PropertyInfo = GetType(PropertyDescriptor).GetProperty("NameHashCode", Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.GetProperty)
      Return CType(__pi.GetValue(_instance, New Object() {}), Integer)
    End Get
  End Property
  Public Overrides ReadOnly Property PropertyType() As System.Type
    Get
      Return _instance.PropertyType
    End Get
  End Property
  Public Overrides Sub ResetValue(ByVal component As Object)
    _instance.ResetValue(Common.TypeCast.TypeCast.UnWrap(component, ComponentType))
  End Sub
  Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
    ' The new value is passed through untouched; only the component is unwrapped.
    _instance.SetValue(Common.TypeCast.TypeCast.UnWrap(component, ComponentType), value)
  End Sub
  Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
    Return _instance.ShouldSerializeValue(Common.TypeCast.TypeCast.UnWrap(component, ComponentType))
  End Function
  Public Overrides ReadOnly Property SupportsChangeEvents() As Boolean
    Get
      Return _instance.SupportsChangeEvents
    End Get
  End Property
  Public Overrides Function ToString() As String
    Return _instance.ToString()
  End Function
End Class
End Namespace
