' Exposes a reflected field as a PropertyDescriptor, so property grids and designers can read and
' write fields as they would properties. The name, attributes and type come from the FieldInfo,
' and the field's custom attributes are handed to the base constructor. An optional IConvert sits
' between the stored field value and what callers see. GetValue converts outward with ConvertFrom,
' and SetValue converts back with ConvertTo. Serialization is decided once by a constructor flag,
' not for each component.
Imports System.Reflection
Imports System.ComponentModel

Namespace ComponentModel
Public Class FieldInfoDescriptor : Inherits PropertyDescriptor
  Private _fi As FieldInfo
  Private _convert As Interfaces.IConvert = Nothing
  Private _shouldSerializeValue As Boolean
  Public Sub New(ByVal fi As FieldInfo, Optional ByVal shouldSerializeValue As Boolean = True)
    MyBase.New(fi.Name, Common.TypeCast.TypeCast.AType(fi.GetCustomAttributes(True), GetType(Attribute)))
    _fi = fi
    _shouldSerializeValue = shouldSerializeValue
  End Sub
  Public Sub New(ByVal fi As FieldInfo, ByVal name As String, Optional ByVal shouldSerializeValue As Boolean = True)
    MyBase.New(name, Common.TypeCast.TypeCast.AType(fi.GetCustomAttributes(True), GetType(Attribute)))
    _fi = fi
    _shouldSerializeValue = shouldSerializeValue
  End Sub
  Public Sub New(ByVal fi As FieldInfo, ByVal name As String, ByVal convert As Interfaces.IConvert, Optional ByVal shouldSerializeValue As Boolean = True)
    MyBase.New(name, Common.TypeCast.TypeCast.AType(fi.GetCustomAttributes(True), GetType(Attribute)))
    _fi = fi
    _shouldSerializeValue = shouldSerializeValue
    _convert = convert
  End Sub
  Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
    ' Resettable exactly when some DefaultValueAttribute is among the attributes; ResetValue looks
    ' for the same attribute.
    For Each attr As Attribute In Attributes
      If TypeOf attr Is DefaultValueAttribute Then Return True
    Next attr
    Return False
  End Function
  Public Overrides ReadOnly Property ComponentType() As System.Type
    Get
      Return _fi.DeclaringType
    End Get
  End Property
  Public Overrides Function GetValue(ByVal component As Object) As Object
    If _convert Is Nothing Then Return _fi.GetValue(component)
    Return _convert.ConvertFrom(_fi.GetValue(component))
  End Function
  Public Overrides ReadOnly Property IsReadOnly() As Boolean
    Get
      Return False
    End Get
  End Property
  Public Overrides ReadOnly Property PropertyType() As System.Type
    Get
      Return _fi.FieldType
    End Get
  End Property
  Public Overrides Sub ResetValue(ByVal component As Object)
    For Each attr As Attribute In Attributes
      If TypeOf attr Is DefaultValueAttribute Then
        ' Goes through SetValue, so with a converter the default is treated as a displayed value
        ' and converted back before it is stored.
        SetValue(component, CType(attr, DefaultValueAttribute).Value)
      End If
    Next attr
  End Sub
  Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
    If _convert Is Nothing Then _fi.SetValue(component, value) : Return
    ' The second argument is the current value as GetValue returns it, that is, already converted
    ' by ConvertFrom.
    _fi.SetValue(component, _convert.ConvertTo(value, GetValue(component)))
  End Sub
  Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
    Return _shouldSerializeValue
  End Function
End Class
End Namespace
