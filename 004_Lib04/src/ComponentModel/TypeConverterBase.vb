' Abstract base for this namespace's type converters, bound to one target type. It advertises
' conversion to InstanceDescriptor and routes that conversion to GetInstanceDescriptor, which each
' subclass supplies; other destinations go to TypeConverter. Property listing asks TypeDescriptor
' for the target type's properties, keeps those that PropertySupported accepts and wraps each in a
' PropertyDescriptorProxy.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Globalization
Imports System.Reflection

Namespace ComponentModel
Public MustInherit Class TypeConverterBase : Inherits TypeConverter
  Private _type As Type
  Public MustOverride Function GetInstanceDescriptor(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
  Public Sub New(ByVal type As Type)
    _type = type
  End Sub
  ''' <summary>
  ''' Returning True for InstanceDescriptor is what lets code serializers ask this converter how to
  ''' rebuild a value as a constructor call.
  ''' </summary>
  Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
    If destinationType Is GetType(InstanceDescriptor) Then Return True
    Return MyBase.CanConvertTo(context, destinationType)
  End Function
  Public Overrides Function ConvertTo(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
    If destinationType Is GetType(InstanceDescriptor) Then
      Return GetInstanceDescriptor(context, culture, value)
    Else
      Return MyBase.ConvertTo(context, culture, value, destinationType)
    End If
  End Function
  ''' <summary>
  ''' The context is used late-bound, so the object passed in must expose a PropertyValue member at
  ''' run time. That existing object is updated in place instead of a new one being created.
  ''' </summary>
  Public Overrides Function CreateInstance(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal propertyValues As System.Collections.IDictionary) As Object
    ' --------------------------------------------------------------   [Argument]
    Dim instance As Object = CObj(context).PropertyValue
    ' ------------------------------------------------------------- [PropertyInfo]
    Dim properties As System.ComponentModel.PropertyDescriptorCollection = System.ComponentModel.TypeDescriptor.GetProperties(_type)
    ' --------------------------------------------------------------------- [Loop]
    For Each de As System.Collections.DictionaryEntry In propertyValues
      Try
        ' ------------------------------------------------------------ [Setup Item]
        If properties(de.Key).IsReadOnly = False Then
          ' Only reached for writable properties. Each key must name a property of the target
          ' type, because otherwise the lookup yields Nothing and the call fails inside the Try.
          properties(de.Key).SetValue(instance, de.Value)
        End If
      Catch ex As Exception
        Const METHOD_NAME As String = "CreateInstance"
        ' A failing entry is handed to Common.Exception, and this Catch does not rethrow, so the
        ' loop goes on to the next key.
        Common.Exception.DisposeException(Me, Common.Exception.CreateException(ex.Message, ex.InnerException, Me.GetType().GetMethod(METHOD_NAME, BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.InvokeMethod)))
      End Try
    Next
    ' --------------------------------------------------------- [Raise Event]
    If context IsNot Nothing Then context.OnComponentChanged()
    ' -- return full setup instance
    Return instance
  End Function
  Public Overrides Function GetCreateInstanceSupported(ByVal context As ITypeDescriptorContext) As Boolean
    ' Reports False, so callers that check this first will not call CreateInstance.
    Return False
  End Function
  Public Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As Attribute) As PropertyDescriptorCollection
    Dim pdc As PropertyDescriptorCollection = TypeDescriptor.GetProperties(_type, attributes)
    Dim list As New List(Of PropertyDescriptor)
    For Each pd As PropertyDescriptor In pdc
      If PropertySupported(pd) Then list.Add(New PropertyDescriptorProxy(pd))
    Next
    Return New PropertyDescriptorCollection(list.ToArray)
  End Function
  ''' <summary>
  ''' Accepts every descriptor; subclasses override it to leave properties out of GetProperties.
  ''' </summary>
  Protected Overridable Function PropertySupported(ByRef pd As PropertyDescriptor) As Boolean
    Return True
  End Function
  Public Overrides Function GetPropertiesSupported(ByVal context As ITypeDescriptorContext) As Boolean
    Return True
  End Function
End Class
End Namespace
