' Exposes a reflected property as a PropertyDescriptor whose name, reported type and component
' type can differ from the PropertyInfo's own. Get, set and reset normally act on the component
' the caller supplies. A declaring instance given at construction takes the component's place
' while that instance is still alive. The reported PropertyType can be fixed at construction, or
' supplied on each read by an IPropertyTypeProvider.
Imports System.Reflection
Imports System.ComponentModel

Namespace ComponentModel
Public Class PropertyInfoDescriptor : Inherits PropertyDescriptor
  Private _pi As PropertyInfo
  Private _componentType As Type
  ''' <summary>
  ''' Held weakly so the descriptor does not keep the declaring instance alive; once that instance
  ''' is collected, Target is Nothing and calls fall back to the component argument.
  ''' </summary>
  Private _wrDeclaringInstance As WeakReference
  Private _propertyType As Type
  Private _propertyTypeProvider As Interfaces.IPropertyTypeProvider
  Private _shouldSerializeValue As Boolean
  Public Sub New(ByVal pi As PropertyInfo, Optional ByVal shouldSerializeValue As Boolean = True)
    MyBase.New(pi.Name, Common.TypeCast.TypeCast.AType(pi.GetCustomAttributes(True), GetType(Attribute)))
    _pi = pi
    _shouldSerializeValue = shouldSerializeValue
  End Sub
  Public Sub New(ByVal pi As PropertyInfo, ByVal name As String, Optional ByVal shouldSerializeValue As Boolean = True)
    MyBase.New(name, Common.TypeCast.TypeCast.AType(pi.GetCustomAttributes(True), GetType(Attribute)))
    _pi = pi
    _shouldSerializeValue = shouldSerializeValue
  End Sub
  Public Sub New(ByVal pi As PropertyInfo, ByVal name As String, ByVal propertyType As Type, Optional ByVal shouldSerializeValue As Boolean = True)
    MyBase.New(name, Common.TypeCast.TypeCast.AType(pi.GetCustomAttributes(True), GetType(Attribute)))
    _pi = pi
    _propertyType = propertyType
    _shouldSerializeValue = shouldSerializeValue
  End Sub
  Public Sub New(ByVal pi As PropertyInfo, ByVal name As String, ByVal propertyTypeProvider As Interfaces.IPropertyTypeProvider, ByVal componentType As Type, ByVal declaringInstance As Object, Optional ByVal shouldSerializeValue As Boolean = True)
    MyBase.New(name, Common.TypeCast.TypeCast.AType(pi.GetCustomAttributes(True), GetType(Attribute)))
    _pi = pi
    _componentType = componentType
    ' Always created here, even when declaringInstance is Nothing, in which case Target stays
    ' Nothing and the component argument is used.
    _wrDeclaringInstance = New WeakReference(declaringInstance)
    _propertyTypeProvider = propertyTypeProvider
    _shouldSerializeValue = shouldSerializeValue
  End Sub
  Public Sub New(ByVal pi As PropertyInfo, ByVal name As String, ByVal propertyType As Type, ByVal componentType As Type, ByVal declaringInstance As Object, Optional ByVal shouldSerializeValue As Boolean = True)
    MyBase.New(name, Common.TypeCast.TypeCast.AType(pi.GetCustomAttributes(True), GetType(Attribute)))
    _pi = pi
    _componentType = componentType
    _wrDeclaringInstance = New WeakReference(declaringInstance)
    _propertyType = propertyType
    _shouldSerializeValue = shouldSerializeValue
  End Sub
  Private ReadOnly Property DeclaringInstance() As Object
    Get
      ' Also Nothing when no declaring instance was given, because only the last two constructors
      ' create the WeakReference.
      If _wrDeclaringInstance Is Nothing Then Return Nothing
      Return _wrDeclaringInstance.Target
    End Get
  End Property
  Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
    For Each attr As Attribute In Attributes
      If TypeOf attr Is DefaultValueAttribute Then Return True
    Next attr
    Return False
  End Function
  Public Overrides ReadOnly Property ComponentType() As Type
    Get
      ' Without an explicit component type, the type that declares the property is reported.
      If _componentType Is Nothing Then Return _pi.DeclaringType
      Return _componentType
    End Get
  End Property
  Public Overrides Function GetValue(ByVal component As Object) As Object
    Dim __declaringInstance As Object = DeclaringInstance
    ' Target is read once into a local so the check and the use see the same object; the empty
    ' index array means the property must not be indexed.
    Return _pi.GetValue(IIf(__declaringInstance Is Nothing, component, __declaringInstance), New Object() {})
  End Function
  Public Overrides ReadOnly Property IsReadOnly() As Boolean
    Get
      Return Not _pi.CanWrite
    End Get
  End Property
  Public Overrides ReadOnly Property PropertyType() As Type
    Get
      ' The order is provider, then fixed type, then the property's own type. For example, the
      ' constructor that takes a propertyType, given Nothing, still reports pi.PropertyType.
      If _propertyTypeProvider IsNot Nothing Then Return _propertyTypeProvider.PropertyType
      If _propertyType IsNot Nothing Then Return _propertyType
      Return _pi.PropertyType
    End Get
  End Property
  Public Overrides Sub ResetValue(ByVal component As Object)
    Dim __declaringInstance As Object = DeclaringInstance
    For Each attr As Attribute In Attributes
      ' The chosen target is passed to SetValue, which repeats the same declaring-instance check
      ' and so writes to that same object.
      If TypeOf attr Is DefaultValueAttribute Then SetValue(IIf(__declaringInstance Is Nothing, component, __declaringInstance), CType(attr, DefaultValueAttribute).Value)
    Next attr
  End Sub
  Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
    Dim __declaringInstance As Object = DeclaringInstance
    _pi.SetValue(IIf(__declaringInstance Is Nothing, component, __declaringInstance), value, New Object() {})
  End Sub
  Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
    ' Fixed by the constructor flag, whatever the component.
    Return _shouldSerializeValue
  End Function
End Class
End Namespace
