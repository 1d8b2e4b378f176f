' A minimal ITypeDescriptorContext that only returns the container, instance and property
' descriptor given at construction; the parameterless constructor leaves all three Nothing. Change
' notifications have no effect, and no services are offered.
Imports System.ComponentModel

Namespace ComponentModel
Public Class TypeDescriptorContext : Implements ITypeDescriptorContext
  Private _container As IContainer
  Private _instance As Object
  Private _propertyDescriptor As PropertyDescriptor
  Public Sub New()
    Me.New(Nothing, Nothing, Nothing)
  End Sub
  Public Sub New(ByVal container As IContainer, ByVal instance As Object, ByVal propertyDescriptor As PropertyDescriptor)
    MyBase.New()
    _container = container
    _instance = instance
    _propertyDescriptor = propertyDescriptor
  End Sub
  Public ReadOnly Property Container() As System.ComponentModel.IContainer Implements System.ComponentModel.ITypeDescriptorContext.Container
    Get
      Return _container
    End Get
  End Property
  Public ReadOnly Property Instance() As Object Implements System.ComponentModel.ITypeDescriptorContext.Instance
    Get
      Return _instance
    End Get
  End Property
  ''' <summary>
  ''' Empty, so converters that call this, such as TypeConverterBase.CreateInstance, trigger nothing
  ''' through this context.
  ''' </summary>
  Public Sub OnComponentChanged() Implements System.ComponentModel.ITypeDescriptorContext.OnComponentChanged

  End Sub
  ''' <summary>
  ''' With no Return statement, the function yields False, the Boolean default.
  ''' </summary>
  Public Function OnComponentChanging() As Boolean Implements System.ComponentModel.ITypeDescriptorContext.OnComponentChanging

  End Function
  Public ReadOnly Property PropertyDescriptor() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.ITypeDescriptorContext.PropertyDescriptor
    Get
      Return _propertyDescriptor
    End Get
  End Property
  Public Function GetService(ByVal serviceType As System.Type) As Object Implements System.IServiceProvider.GetService
    ' Nothing for every service type.
    Return Nothing
  End Function
End Class
End Namespace
