' Holds one named, typed value for design-time editing. The constructor fixes the name, type and
' read-only flag. The value can change, and each real change is announced through
' PropertyValueChanged. A type converter is attached to the class and a type editor to the type
' field, while ProvidedTypes lists the types offered for choosing. A string-keyed tag bag lets
' callers attach extra data.
Namespace Common
<System.ComponentModel.TypeConverter(GetType(Global.Lib04.ComponentModel.DynamicPropertyConverter))> _
Public Class DynamicProperty
  Implements Interfaces.IPropertyTypeProvider
  ''' <summary>
  ''' The parameterless constructor leaves the name Nothing, the type Object, the value Nothing and
  ''' the flag False, so such an instance is writable but unnamed.
  ''' </summary>
  Public Sub New()

  End Sub

  Public Sub New(ByVal propertyName As String, ByVal propertyValue As Object, ByVal propertyType As Type, ByVal [readOnly] As Boolean)
    _propertyName = propertyName
    _propertyValue = propertyValue
    _propertyType = propertyType
    _readOnly = [readOnly]
  End Sub

  ''' <summary>
  ''' The clone shares the same value reference. It gets its own empty tag dictionary, because tags
  ''' are not passed to the constructor.
  ''' </summary>
  Public Function Clone() As DynamicProperty
    Return New DynamicProperty(_propertyName, _propertyValue, _propertyType, _readOnly)
  End Function

  Private _propertyName As String
  Public ReadOnly Property PropertyName() As String
    Get
      Return _propertyName
    End Get
  End Property

  <System.ComponentModel.Editor(GetType(Global.Lib04.ComponentModel.Design.PropertyTypeEditor), GetType(System.Drawing.Design.UITypeEditor))> _
  Private _propertyType As Type = GetType(Object)
  Public ReadOnly Property PropertyType() As Type Implements Interfaces.IPropertyTypeProvider.PropertyType
    Get
      Return _propertyType
    End Get
  End Property

  Private _propertyValue As Object
  <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public Property PropertyValue() As Object
    Get
      Return _propertyValue
    End Get
    Set(ByVal value As Object)
      ' Writes to a read-only instance are dropped silently, with no event and no exception.
      If Not _readOnly Then
        ' Nothing replacing Nothing is no change, and Nothing replacing a value is a change.
        ' Otherwise the new value's Equals decides, so a boxed 5 replacing a boxed 5 is assigned
        ' but raises nothing.
        Dim changed As Boolean = If(value Is Nothing, _propertyValue IsNot Nothing, Not value.Equals(_propertyValue))
        _propertyValue = value
        If changed Then EventArgs.InstanceOfEventArgs.RaiseEvent(AddressOf OnPropertyValueChanged)
      End If
    End Set
  End Property

  Private _providedTypes As Type() = New System.Type() {GetType(Boolean), _
                                                        GetType(System.Drawing.Color), _
                                                        GetType(System.ComponentModel.Component), _
                                                        GetType(System.Windows.Forms.Control), _
                                                        GetType(Date), _
                                                        GetType(Double), _
                                                        GetType(Integer), _
                                                        GetType(Object), _
                                                        GetType(System.Drawing.Point), _
                                                        GetType(System.Drawing.Rectangle), _
                                                        GetType(System.Drawing.Size), _
                                                        GetType(String)}
  ''' <summary>
  ''' Returns the instance's own array rather than a copy, so a caller's edits to it show up on
  ''' later reads.
  ''' </summary>
  Public ReadOnly Property ProvidedTypes() As Type() Implements Interfaces.IPropertyTypeProvider.ProvidedTypes
    Get
      Return _providedTypes
    End Get
  End Property

  Delegate Sub PropertyValueChangedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
  Public Event PropertyValueChanged As PropertyValueChangedEventHandler
  Private Sub OnPropertyValueChanged(ByVal e As Interfaces.IEventArgs)
    RaiseEvent PropertyValueChanged(Me, e)
  End Sub

  Private _readOnly As Boolean
  Public ReadOnly Property [ReadOnly]() As Boolean
    Get
      Return _readOnly
    End Get
  End Property

  Private _tags As New Dictionary(Of String, Object)
  Default Public Property Tag(ByVal key As String) As Object
    Get
      ' A Nothing or unknown key reads as Nothing, so a stored Nothing and a missing key look the
      ' same to callers.
      Return If(key Is Nothing OrElse Not _tags.ContainsKey(key), Nothing, _tags.Item(key))
    End Get
    Set(ByVal value As Object)
      ' A Nothing key is ignored on write. An existing key is overwritten instead of causing a
      ' duplicate-key error.
      If key IsNot Nothing Then
        If _tags.ContainsKey(key) Then
          _tags.Item(key) = value
        Else
          _tags.Add(key, value)
        End If
      End If
    End Set
  End Property

  Public Overrides Function toString() As String
    ' In VB a Nothing string compares equal to an empty string, so an unnamed instance falls back
    ' to the base type name.
    Return If(_propertyName = "", MyBase.ToString, _propertyName)
  End Function

End Class
End Namespace
